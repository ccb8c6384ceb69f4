' Shows rich-text help in the Texte box, first trying Presse.rtf and, if that load raises an
' error, asking the user for an .rtf file through CMDialog1. A shared field keeps one default form
' instance, which DefInstance creates again when it is missing or disposed. Quitter closes that
' default instance.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Friend Class Aide
	Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As Aide
    Private Shared m_InitializingDefInstance As Boolean
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            ' The flag is true only while DefInstance's getter constructs the form, so that form
            ' becomes the default; otherwise only an instance of the entry point's type claims it.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If

                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Public Shared Property DefInstance() As Aide
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' Raising the flag before New lets the constructor register the new form; clearing
                ' it afterward stops later constructions from claiming the default.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Aide
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Aide)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
    Private Sub fichier1_Click()
        Texte.LoadFile("presse1.rtf")
    End Sub

    Private Sub fichier2_Click()
        Texte.LoadFile("presse2.rtf")
    End Sub

    Private Sub fichier3_Click()
        Texte.LoadFile("presse3.rtf")
    End Sub

    Private Sub Aide_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim FileName As String
        Dim chemin As String = ""

        ' Any error while loading Presse.rtf jumps to L0, where the user picks a file instead.
        On Error GoTo L0

        Texte.LoadFile("Presse.rtf")
        Exit Sub

L0:
        CMDialog1.Title = "Ficher ""Presse.rtf"" introuvable, préciser le chemin"
        CMDialog1.Filter = "(*.rtf)|*.rtf"
        CMDialog1.ShowDialog()
        ' A cancelled dialog leaves FileName empty, so nothing is loaded.
        If CMDialog1.FileName = "" Then
            Exit Sub
        End If
        chemin = CMDialog1.FileName
        If chemin <> "" Then
            ' Only the value returned by extrait_nom_fichier is loaded, not the chosen path
            ' itself.
            FileName = Module1.extrait_nom_fichier(chemin)
            Texte.LoadFile(FileName)
        End If
    End Sub
    'UPGRADE_WARNING: Event Quitter.Popup may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Public Sub Quitter_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Quitter.Popup
        Quitter_Click(eventSender, eventArgs)
    End Sub

    Sub Quitter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Quitter.Click
        ' Closes whatever form DefInstance holds, first creating a new one if it was disposed.
        Aide.DefInstance.Close()


    End Sub

End Class
