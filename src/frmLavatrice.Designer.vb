Partial Class FrmLavatrice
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
	
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Private WithEvents chkNoCentrifuga As System.Windows.Forms.CheckBox
	Private WithEvents cmdReset As System.Windows.Forms.Button
	Private WithEvents cmdInizio As System.Windows.Forms.Button
	Private WithEvents PicLivelloAlto As System.Windows.Forms.PictureBox
	Private WithEvents PicLivelloBasso As System.Windows.Forms.PictureBox
	Private WithEvents Label10 As System.Windows.Forms.Label
	Private WithEvents LblMassaAcqua As System.Windows.Forms.Label
	Private WithEvents Label13 As System.Windows.Forms.Label
	Private WithEvents lblTempAcqua As System.Windows.Forms.Label
	Private WithEvents Frame2 As System.Windows.Forms.GroupBox
	Private WithEvents PicRiscaldatore As System.Windows.Forms.PictureBox
	Private WithEvents PicTermostato As System.Windows.Forms.PictureBox
	Private WithEvents txtTempTermostato As System.Windows.Forms.TextBox
	Private WithEvents cmdStop As System.Windows.Forms.Button
	Private WithEvents Command2 As System.Windows.Forms.Button
	Private WithEvents Command1 As System.Windows.Forms.Button
	Private WithEvents rdCentrifuga As System.Windows.Forms.RadioButton
	Private WithEvents rdRisciacquo As System.Windows.Forms.RadioButton
	Private WithEvents rdLavaggio As System.Windows.Forms.RadioButton
	Private WithEvents rdPrelavaggio As System.Windows.Forms.RadioButton
    Private WithEvents Frame1 As System.Windows.Forms.GroupBox
    Private WithEvents _Image1_6 As System.Windows.Forms.PictureBox
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents _Image1_5 As System.Windows.Forms.PictureBox
    Private WithEvents _Image1_4 As System.Windows.Forms.PictureBox
    Private WithEvents _Image1_3 As System.Windows.Forms.PictureBox
    Private WithEvents _Image1_2 As System.Windows.Forms.PictureBox
    Private WithEvents _Image1_1 As System.Windows.Forms.PictureBox
    Private WithEvents _Image1_0 As System.Windows.Forms.PictureBox
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents _Label4_2 As System.Windows.Forms.Label
    Private WithEvents _Label4_1 As System.Windows.Forms.Label
    Private WithEvents _Label4_0 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Line6 As System.Windows.Forms.Label
    Private WithEvents Line5 As System.Windows.Forms.Label
    Private WithEvents Line4 As System.Windows.Forms.Label
    Private WithEvents Line3 As System.Windows.Forms.Label
    Private WithEvents Line2 As System.Windows.Forms.Label
    Private WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents _Picture1_0 As System.Windows.Forms.PictureBox
    Friend WithEvents _Picture1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents _Picture1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents _Picture1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents IndicatoreAcqua As lanteto.simulationControls.LevelMeter
    Friend WithEvents Picture2 As System.Windows.Forms.PictureBox
    Friend WithEvents picPowerOn As System.Windows.Forms.PictureBox
    Friend WithEvents picPowerOff As System.Windows.Forms.PictureBox
    Friend WithEvents Plotter As lanteto.simulationControls.StripChart
    'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLavatrice))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkNoCentrifuga = New System.Windows.Forms.CheckBox
        Me.cmdReset = New System.Windows.Forms.Button
        Me.cmdInizio = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Plotter = New lanteto.simulationControls.StripChart
        Me.Label10 = New System.Windows.Forms.Label
        Me.LblMassaAcqua = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblTempAcqua = New System.Windows.Forms.Label
        Me.txtTempTermostato = New System.Windows.Forms.TextBox
        Me.cmdStop = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.rdCentrifuga = New System.Windows.Forms.RadioButton
        Me.rdRisciacquo = New System.Windows.Forms.RadioButton
        Me.rdLavaggio = New System.Windows.Forms.RadioButton
        Me.rdPrelavaggio = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me._Label4_2 = New System.Windows.Forms.Label
        Me._Label4_1 = New System.Windows.Forms.Label
        Me._Label4_0 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Line6 = New System.Windows.Forms.Label
        Me.Line5 = New System.Windows.Forms.Label
        Me.Line4 = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.IndicatoreAcqua = New lanteto.simulationControls.LevelMeter
        Me.picPowerOff = New System.Windows.Forms.PictureBox
        Me.picPowerOn = New System.Windows.Forms.PictureBox
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me._Picture1_3 = New System.Windows.Forms.PictureBox
        Me._Picture1_2 = New System.Windows.Forms.PictureBox
        Me._Picture1_1 = New System.Windows.Forms.PictureBox
        Me.PicLivelloAlto = New System.Windows.Forms.PictureBox
        Me.PicLivelloBasso = New System.Windows.Forms.PictureBox
        Me.PicRiscaldatore = New System.Windows.Forms.PictureBox
        Me.PicTermostato = New System.Windows.Forms.PictureBox
        Me._Image1_6 = New System.Windows.Forms.PictureBox
        Me._Image1_5 = New System.Windows.Forms.PictureBox
        Me._Image1_4 = New System.Windows.Forms.PictureBox
        Me._Image1_3 = New System.Windows.Forms.PictureBox
        Me._Image1_2 = New System.Windows.Forms.PictureBox
        Me._Image1_1 = New System.Windows.Forms.PictureBox
        Me._Image1_0 = New System.Windows.Forms.PictureBox
        Me._Picture1_0 = New System.Windows.Forms.PictureBox
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.picPowerOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPowerOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Picture1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Picture1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Picture1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLivelloAlto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLivelloBasso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRiscaldatore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTermostato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Picture1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkNoCentrifuga
        '
        Me.chkNoCentrifuga.BackColor = System.Drawing.Color.White
        Me.chkNoCentrifuga.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkNoCentrifuga.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoCentrifuga.Location = New System.Drawing.Point(216, 32)
        Me.chkNoCentrifuga.Name = "chkNoCentrifuga"
        Me.chkNoCentrifuga.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkNoCentrifuga.Size = New System.Drawing.Size(96, 25)
        Me.chkNoCentrifuga.TabIndex = 38
        Me.chkNoCentrifuga.Text = "No centrifuga"
        Me.chkNoCentrifuga.UseVisualStyleBackColor = False
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Location = New System.Drawing.Point(384, 288)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset.Size = New System.Drawing.Size(45, 20)
        Me.cmdReset.TabIndex = 37
        Me.cmdReset.Text = "Reset"
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        'cmdInizio
        '
        Me.cmdInizio.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInizio.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdInizio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInizio.Location = New System.Drawing.Point(16, 280)
        Me.cmdInizio.Name = "cmdInizio"
        Me.cmdInizio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdInizio.Size = New System.Drawing.Size(65, 25)
        Me.cmdInizio.TabIndex = 36
        Me.cmdInizio.Text = "Inizio"
        Me.cmdInizio.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Window
        Me.Frame2.Controls.Add(Me.Plotter)
        Me.Frame2.Controls.Add(Me.Label10)
        Me.Frame2.Controls.Add(Me.LblMassaAcqua)
        Me.Frame2.Controls.Add(Me.Label13)
        Me.Frame2.Controls.Add(Me.lblTempAcqua)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Frame2.Location = New System.Drawing.Point(0, 312)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(434, 135)
        Me.Frame2.TabIndex = 27
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Stato acqua cestello"
        '
        'Plotter
        '
        Me.Plotter.AcceptSparseData = False
        Me.Plotter.AutoPan = False
        Me.Plotter.Location = New System.Drawing.Point(8, 16)
        Me.Plotter.Name = "Plotter"
        Me.Plotter.Size = New System.Drawing.Size(360, 112)
        Me.Plotter.TabIndex = 33
        Me.Plotter.UpdateRate = 0.0!
        Me.Plotter.XMax = 100.0!
        Me.Plotter.XMin = 0.0!
        Me.Plotter.YMax = 100.0!
        Me.Plotter.YMin = 0.0!
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(372, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(57, 25)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Temperat. acqua"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblMassaAcqua
        '
        Me.LblMassaAcqua.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMassaAcqua.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMassaAcqua.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMassaAcqua.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblMassaAcqua.Location = New System.Drawing.Point(376, 72)
        Me.LblMassaAcqua.Name = "LblMassaAcqua"
        Me.LblMassaAcqua.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMassaAcqua.Size = New System.Drawing.Size(57, 25)
        Me.LblMassaAcqua.TabIndex = 31
        Me.LblMassaAcqua.Text = "20"
        Me.LblMassaAcqua.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(368, 96)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(57, 25)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "Massa  acqua"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempAcqua
        '
        Me.lblTempAcqua.BackColor = System.Drawing.Color.Black
        Me.lblTempAcqua.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTempAcqua.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempAcqua.ForeColor = System.Drawing.Color.Lime
        Me.lblTempAcqua.Location = New System.Drawing.Point(376, 16)
        Me.lblTempAcqua.Name = "lblTempAcqua"
        Me.lblTempAcqua.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTempAcqua.Size = New System.Drawing.Size(57, 25)
        Me.lblTempAcqua.TabIndex = 28
        Me.lblTempAcqua.Text = "20"
        Me.lblTempAcqua.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtTempTermostato
        '
        Me.txtTempTermostato.AcceptsReturn = True
        Me.txtTempTermostato.BackColor = System.Drawing.Color.Lime
        Me.txtTempTermostato.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTempTermostato.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTempTermostato.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTempTermostato.Location = New System.Drawing.Point(144, 24)
        Me.txtTempTermostato.MaxLength = 0
        Me.txtTempTermostato.Name = "txtTempTermostato"
        Me.txtTempTermostato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTempTermostato.Size = New System.Drawing.Size(33, 31)
        Me.txtTempTermostato.TabIndex = 21
        Me.txtTempTermostato.Text = "60"
        Me.txtTempTermostato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdStop
        '
        Me.cmdStop.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStop.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStop.Location = New System.Drawing.Point(336, 288)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStop.Size = New System.Drawing.Size(45, 20)
        Me.cmdStop.TabIndex = 18
        Me.cmdStop.Text = "Stop"
        Me.cmdStop.UseVisualStyleBackColor = False
        Me.cmdStop.Visible = False
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(384, 264)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(45, 20)
        Me.Command2.TabIndex = 17
        Me.Command2.Text = "Fine"
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(8, 232)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(81, 36)
        Me.Command1.TabIndex = 16
        Me.Command1.Text = "Zoppa"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Window
        Me.Frame1.Controls.Add(Me.rdCentrifuga)
        Me.Frame1.Controls.Add(Me.rdRisciacquo)
        Me.Frame1.Controls.Add(Me.rdLavaggio)
        Me.Frame1.Controls.Add(Me.rdPrelavaggio)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Frame1.Location = New System.Drawing.Point(312, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(117, 98)
        Me.Frame1.TabIndex = 6
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Comandi"
        '
        'rdCentrifuga
        '
        Me.rdCentrifuga.BackColor = System.Drawing.Color.White
        Me.rdCentrifuga.Cursor = System.Windows.Forms.Cursors.Default
        Me.rdCentrifuga.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdCentrifuga.Location = New System.Drawing.Point(10, 74)
        Me.rdCentrifuga.Name = "rdCentrifuga"
        Me.rdCentrifuga.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rdCentrifuga.Size = New System.Drawing.Size(92, 19)
        Me.rdCentrifuga.TabIndex = 10
        Me.rdCentrifuga.TabStop = True
        Me.rdCentrifuga.Text = "Centrifuga"
        Me.rdCentrifuga.UseVisualStyleBackColor = False
        '
        'rdRisciacquo
        '
        Me.rdRisciacquo.BackColor = System.Drawing.Color.White
        Me.rdRisciacquo.Cursor = System.Windows.Forms.Cursors.Default
        Me.rdRisciacquo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdRisciacquo.Location = New System.Drawing.Point(10, 55)
        Me.rdRisciacquo.Name = "rdRisciacquo"
        Me.rdRisciacquo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rdRisciacquo.Size = New System.Drawing.Size(100, 20)
        Me.rdRisciacquo.TabIndex = 9
        Me.rdRisciacquo.TabStop = True
        Me.rdRisciacquo.Text = "Risciacquo"
        Me.rdRisciacquo.UseVisualStyleBackColor = False
        '
        'rdLavaggio
        '
        Me.rdLavaggio.BackColor = System.Drawing.Color.White
        Me.rdLavaggio.Cursor = System.Windows.Forms.Cursors.Default
        Me.rdLavaggio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdLavaggio.Location = New System.Drawing.Point(10, 37)
        Me.rdLavaggio.Name = "rdLavaggio"
        Me.rdLavaggio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rdLavaggio.Size = New System.Drawing.Size(92, 20)
        Me.rdLavaggio.TabIndex = 8
        Me.rdLavaggio.TabStop = True
        Me.rdLavaggio.Text = "Lavaggio"
        Me.rdLavaggio.UseVisualStyleBackColor = False
        '
        'rdPrelavaggio
        '
        Me.rdPrelavaggio.BackColor = System.Drawing.Color.White
        Me.rdPrelavaggio.Checked = True
        Me.rdPrelavaggio.Cursor = System.Windows.Forms.Cursors.Default
        Me.rdPrelavaggio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdPrelavaggio.Location = New System.Drawing.Point(10, 18)
        Me.rdPrelavaggio.Name = "rdPrelavaggio"
        Me.rdPrelavaggio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rdPrelavaggio.Size = New System.Drawing.Size(100, 20)
        Me.rdPrelavaggio.TabIndex = 7
        Me.rdPrelavaggio.TabStop = True
        Me.rdPrelavaggio.Text = "Prelavaggio"
        Me.rdPrelavaggio.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(168, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(72, 17)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Riscaldatore"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(168, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(64, 17)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Termostato"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label11.Location = New System.Drawing.Point(144, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(105, 16)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Set point temperatura"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(104, 296)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(48, 17)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Scarico"
        '
        '_Label4_2
        '
        Me._Label4_2.BackColor = System.Drawing.Color.White
        Me._Label4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label4_2.Location = New System.Drawing.Point(96, 8)
        Me._Label4_2.Name = "_Label4_2"
        Me._Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_2.Size = New System.Drawing.Size(41, 17)
        Me._Label4_2.TabIndex = 13
        Me._Label4_2.Text = "Sciacq."
        Me._Label4_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label4_1
        '
        Me._Label4_1.BackColor = System.Drawing.Color.White
        Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label4_1.Location = New System.Drawing.Point(56, 8)
        Me._Label4_1.Name = "_Label4_1"
        Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_1.Size = New System.Drawing.Size(41, 17)
        Me._Label4_1.TabIndex = 12
        Me._Label4_1.Text = "Lav."
        Me._Label4_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label4_0
        '
        Me._Label4_0.BackColor = System.Drawing.Color.White
        Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label4_0.Location = New System.Drawing.Point(16, 8)
        Me._Label4_0.Name = "_Label4_0"
        Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_0.Size = New System.Drawing.Size(41, 15)
        Me._Label4_0.TabIndex = 11
        Me._Label4_0.Text = "Prel."
        Me._Label4_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(344, 240)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(57, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(344, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(57, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line6.Location = New System.Drawing.Point(120, 208)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(1, 16)
        Me.Line6.TabIndex = 46
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Location = New System.Drawing.Point(120, 208)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(24, 1)
        Me.Line5.TabIndex = 47
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Location = New System.Drawing.Point(112, 88)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(1, 32)
        Me.Line4.TabIndex = 48
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Location = New System.Drawing.Point(72, 88)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(1, 32)
        Me.Line3.TabIndex = 49
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(32, 120)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(112, 1)
        Me.Line2.TabIndex = 50
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(32, 88)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(1, 32)
        Me.Line1.TabIndex = 51
        '
        'IndicatoreAcqua
        '
        Me.IndicatoreAcqua.BottomLimit = 0.0!
        Me.IndicatoreAcqua.BottomLimitColor = System.Drawing.Color.Blue
        Me.IndicatoreAcqua.Format = Nothing
        Me.IndicatoreAcqua.Location = New System.Drawing.Point(320, 112)
        Me.IndicatoreAcqua.MaxValue = 100.0!
        Me.IndicatoreAcqua.MinValue = 0.0!
        Me.IndicatoreAcqua.Name = "IndicatoreAcqua"
        Me.IndicatoreAcqua.ShowBar = True
        Me.IndicatoreAcqua.ShowBottomLimit = False
        Me.IndicatoreAcqua.ShowDisplay = False
        Me.IndicatoreAcqua.ShowTopLimit = False
        Me.IndicatoreAcqua.Size = New System.Drawing.Size(16, 168)
        Me.IndicatoreAcqua.TabIndex = 55
        Me.IndicatoreAcqua.TopLimit = 0.0!
        Me.IndicatoreAcqua.TopLimitColor = System.Drawing.Color.Blue
        Me.IndicatoreAcqua.Value = 0.0!
        '
        'picPowerOff
        '
        Me.picPowerOff.Image = My.Resources.Resources.PowerOFF1
        Me.picPowerOff.Location = New System.Drawing.Point(344, 168)
        Me.picPowerOff.Name = "picPowerOff"
        Me.picPowerOff.Size = New System.Drawing.Size(40, 40)
        Me.picPowerOff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPowerOff.TabIndex = 71
        Me.picPowerOff.TabStop = False
        '
        'picPowerOn
        '
        Me.picPowerOn.Image = My.Resources.Resources.PowerON1
        Me.picPowerOn.Location = New System.Drawing.Point(344, 168)
        Me.picPowerOn.Name = "picPowerOn"
        Me.picPowerOn.Size = New System.Drawing.Size(40, 40)
        Me.picPowerOn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPowerOn.TabIndex = 70
        Me.picPowerOn.TabStop = False
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Window
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture2.Location = New System.Drawing.Point(208, 184)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(34, 34)
        Me.Picture2.TabIndex = 56
        Me.Picture2.TabStop = False
        Me.Picture2.Visible = False
        '
        '_Picture1_3
        '
        Me._Picture1_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._Picture1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Picture1_3.Location = New System.Drawing.Point(104, 224)
        Me._Picture1_3.Name = "_Picture1_3"
        Me._Picture1_3.Size = New System.Drawing.Size(32, 64)
        Me._Picture1_3.TabIndex = 54
        Me._Picture1_3.TabStop = False
        '
        '_Picture1_2
        '
        Me._Picture1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._Picture1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Picture1_2.Location = New System.Drawing.Point(96, 24)
        Me._Picture1_2.Name = "_Picture1_2"
        Me._Picture1_2.Size = New System.Drawing.Size(32, 64)
        Me._Picture1_2.TabIndex = 53
        Me._Picture1_2.TabStop = False
        '
        '_Picture1_1
        '
        Me._Picture1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._Picture1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Picture1_1.Location = New System.Drawing.Point(56, 24)
        Me._Picture1_1.Name = "_Picture1_1"
        Me._Picture1_1.Size = New System.Drawing.Size(32, 64)
        Me._Picture1_1.TabIndex = 52
        Me._Picture1_1.TabStop = False
        '
        'PicLivelloAlto
        '
        Me.PicLivelloAlto.BackColor = System.Drawing.Color.White
        Me.PicLivelloAlto.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicLivelloAlto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PicLivelloAlto.Location = New System.Drawing.Point(344, 112)
        Me.PicLivelloAlto.Name = "PicLivelloAlto"
        Me.PicLivelloAlto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PicLivelloAlto.Size = New System.Drawing.Size(14, 14)
        Me.PicLivelloAlto.TabIndex = 34
        Me.PicLivelloAlto.TabStop = False
        '
        'PicLivelloBasso
        '
        Me.PicLivelloBasso.BackColor = System.Drawing.Color.White
        Me.PicLivelloBasso.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicLivelloBasso.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PicLivelloBasso.Location = New System.Drawing.Point(344, 260)
        Me.PicLivelloBasso.Name = "PicLivelloBasso"
        Me.PicLivelloBasso.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PicLivelloBasso.Size = New System.Drawing.Size(14, 14)
        Me.PicLivelloBasso.TabIndex = 33
        Me.PicLivelloBasso.TabStop = False
        '
        'PicRiscaldatore
        '
        Me.PicRiscaldatore.BackColor = System.Drawing.Color.White
        Me.PicRiscaldatore.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicRiscaldatore.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PicRiscaldatore.Location = New System.Drawing.Point(152, 88)
        Me.PicRiscaldatore.Name = "PicRiscaldatore"
        Me.PicRiscaldatore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PicRiscaldatore.Size = New System.Drawing.Size(14, 14)
        Me.PicRiscaldatore.TabIndex = 25
        Me.PicRiscaldatore.TabStop = False
        '
        'PicTermostato
        '
        Me.PicTermostato.BackColor = System.Drawing.Color.White
        Me.PicTermostato.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicTermostato.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PicTermostato.Location = New System.Drawing.Point(152, 64)
        Me.PicTermostato.Name = "PicTermostato"
        Me.PicTermostato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PicTermostato.Size = New System.Drawing.Size(14, 14)
        Me.PicTermostato.TabIndex = 22
        Me.PicTermostato.TabStop = False
        '
        '_Image1_6
        '
        Me._Image1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_6.Image = CType(resources.GetObject("_Image1_6.Image"), System.Drawing.Image)
        Me._Image1_6.Location = New System.Drawing.Point(216, 296)
        Me._Image1_6.Name = "_Image1_6"
        Me._Image1_6.Size = New System.Drawing.Size(14, 14)
        Me._Image1_6.TabIndex = 39
        Me._Image1_6.TabStop = False
        Me._Image1_6.Visible = False
        '
        '_Image1_5
        '
        Me._Image1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_5.Image = CType(resources.GetObject("_Image1_5.Image"), System.Drawing.Image)
        Me._Image1_5.Location = New System.Drawing.Point(200, 296)
        Me._Image1_5.Name = "_Image1_5"
        Me._Image1_5.Size = New System.Drawing.Size(14, 14)
        Me._Image1_5.TabIndex = 40
        Me._Image1_5.TabStop = False
        Me._Image1_5.Visible = False
        '
        '_Image1_4
        '
        Me._Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_4.Image = CType(resources.GetObject("_Image1_4.Image"), System.Drawing.Image)
        Me._Image1_4.Location = New System.Drawing.Point(184, 296)
        Me._Image1_4.Name = "_Image1_4"
        Me._Image1_4.Size = New System.Drawing.Size(14, 14)
        Me._Image1_4.TabIndex = 41
        Me._Image1_4.TabStop = False
        Me._Image1_4.Visible = False
        '
        '_Image1_3
        '
        Me._Image1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_3.Image = CType(resources.GetObject("_Image1_3.Image"), System.Drawing.Image)
        Me._Image1_3.Location = New System.Drawing.Point(240, 264)
        Me._Image1_3.Name = "_Image1_3"
        Me._Image1_3.Size = New System.Drawing.Size(32, 32)
        Me._Image1_3.TabIndex = 42
        Me._Image1_3.TabStop = False
        Me._Image1_3.Visible = False
        '
        '_Image1_2
        '
        Me._Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_2.Image = CType(resources.GetObject("_Image1_2.Image"), System.Drawing.Image)
        Me._Image1_2.Location = New System.Drawing.Point(208, 264)
        Me._Image1_2.Name = "_Image1_2"
        Me._Image1_2.Size = New System.Drawing.Size(32, 32)
        Me._Image1_2.TabIndex = 43
        Me._Image1_2.TabStop = False
        Me._Image1_2.Visible = False
        '
        '_Image1_1
        '
        Me._Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_1.Image = CType(resources.GetObject("_Image1_1.Image"), System.Drawing.Image)
        Me._Image1_1.Location = New System.Drawing.Point(176, 264)
        Me._Image1_1.Name = "_Image1_1"
        Me._Image1_1.Size = New System.Drawing.Size(32, 32)
        Me._Image1_1.TabIndex = 44
        Me._Image1_1.TabStop = False
        Me._Image1_1.Visible = False
        '
        '_Image1_0
        '
        Me._Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_0.Image = CType(resources.GetObject("_Image1_0.Image"), System.Drawing.Image)
        Me._Image1_0.Location = New System.Drawing.Point(144, 264)
        Me._Image1_0.Name = "_Image1_0"
        Me._Image1_0.Size = New System.Drawing.Size(32, 32)
        Me._Image1_0.TabIndex = 45
        Me._Image1_0.TabStop = False
        Me._Image1_0.Visible = False
        '
        '_Picture1_0
        '
        Me._Picture1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._Picture1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Picture1_0.Location = New System.Drawing.Point(16, 24)
        Me._Picture1_0.Name = "_Picture1_0"
        Me._Picture1_0.Size = New System.Drawing.Size(32, 64)
        Me._Picture1_0.TabIndex = 0
        Me._Picture1_0.TabStop = False
        '
        'FrmLavatrice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(434, 447)
        Me.Controls.Add(Me.picPowerOff)
        Me.Controls.Add(Me.picPowerOn)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.IndicatoreAcqua)
        Me.Controls.Add(Me._Picture1_3)
        Me.Controls.Add(Me._Picture1_2)
        Me.Controls.Add(Me._Picture1_1)
        Me.Controls.Add(Me.chkNoCentrifuga)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.cmdInizio)
        Me.Controls.Add(Me.PicLivelloAlto)
        Me.Controls.Add(Me.PicLivelloBasso)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.PicRiscaldatore)
        Me.Controls.Add(Me.PicTermostato)
        Me.Controls.Add(Me.txtTempTermostato)
        Me.Controls.Add(Me.cmdStop)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me._Image1_6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me._Image1_5)
        Me.Controls.Add(Me._Image1_4)
        Me.Controls.Add(Me._Image1_3)
        Me.Controls.Add(Me._Image1_2)
        Me.Controls.Add(Me._Image1_1)
        Me.Controls.Add(Me._Image1_0)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me._Label4_2)
        Me.Controls.Add(Me._Label4_1)
        Me.Controls.Add(Me._Label4_0)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me._Picture1_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(155, 36)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLavatrice"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Lavatrice"
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.picPowerOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPowerOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Picture1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Picture1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Picture1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLivelloAlto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicLivelloBasso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRiscaldatore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicTermostato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Picture1_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
