Option Strict Off
Option Explicit On
Public Class frmAbout
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Takes the window caption and both labels from the assembly's info; the Zoppa test expects
    ''' lblTitolo to read "Lavatrice".
    ''' </summary>
    Private Sub frmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = "Informazioni su " & My.Application.Info.Title
        lblTitolo.Text = My.Application.Info.Title
        lblVersione.Text = "Versione " & My.Application.Info.Version.ToString
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' The Zoppa test expects this form to be disposed once this click has run.
        Me.Close()
    End Sub
End Class
