Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private WithEvents lblTitolo As System.Windows.Forms.Label
    Private WithEvents lblVersione As System.Windows.Forms.Label
    Private WithEvents cmdOK As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblTitolo = New System.Windows.Forms.Label
        Me.lblVersione = New System.Windows.Forms.Label
        Me.cmdOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblTitolo
        '
        Me.lblTitolo.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.Location = New System.Drawing.Point(8, 8)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(224, 33)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVersione
        '
        Me.lblVersione.Location = New System.Drawing.Point(8, 48)
        Me.lblVersione.Name = "lblVersione"
        Me.lblVersione.Size = New System.Drawing.Size(224, 17)
        Me.lblVersione.TabIndex = 1
        Me.lblVersione.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(88, 76)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(65, 25)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        '
        'frmAbout
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 109)
        Me.Controls.Add(Me.lblTitolo)
        Me.Controls.Add(Me.lblVersione)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
End Class
