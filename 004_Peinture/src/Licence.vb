''' <summary>
''' Partial class; buttons and layout come from the designer file.
''' </summary>
Public Class Licence

End Class
