<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSemafori
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdReset As System.Windows.Forms.Button
    Public WithEvents _txtMaxElementi_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtMaxElementi_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtMaxElementi_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtSoglia_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtSoglia_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtSoglia_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtAttesaMedia_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtMaxAttesa_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtSigmaAttesa_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtSigmaAttesa_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtMaxAttesa_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtAttesaMedia_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtSigmaAttesa_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtMaxAttesa_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtAttesaMedia_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtAttesaMedia_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtMaxAttesa_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtSigmaAttesa_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtNelem_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtMaxElementi_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtSoglia_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtNelem_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtNelem_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtNelem_1 As System.Windows.Forms.TextBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents imgVerdeSud As System.Windows.Forms.PictureBox
    Public WithEvents imgRossoSud As System.Windows.Forms.PictureBox
    Public WithEvents imgVerdeOvest As System.Windows.Forms.PictureBox
    Public WithEvents imgGialloOvest As System.Windows.Forms.PictureBox
    Public WithEvents imgRossoOvest As System.Windows.Forms.PictureBox
    Public WithEvents imgVerdeEst As System.Windows.Forms.PictureBox
    Public WithEvents imgGialloEst As System.Windows.Forms.PictureBox
    Public WithEvents imgRossoEst As System.Windows.Forms.PictureBox
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents lblInSud As System.Windows.Forms.Label
    Public WithEvents lblInOvest As System.Windows.Forms.Label
    Public WithEvents lblInEstSinistra As System.Windows.Forms.Label
    Public WithEvents lblInEstDritto As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Line6 As System.Windows.Forms.Label
    Public WithEvents Line5 As System.Windows.Forms.Label
    Public WithEvents Line4 As System.Windows.Forms.Label
    Public WithEvents Line3 As System.Windows.Forms.Label
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Shape7 As System.Windows.Forms.Label
    Public WithEvents Shape6 As System.Windows.Forms.Label
    Public WithEvents Shape5 As System.Windows.Forms.Label
    Public WithEvents Shape4 As System.Windows.Forms.Label
    Public WithEvents Shape2 As System.Windows.Forms.Label
    Public WithEvents Shape1 As System.Windows.Forms.Label
    Private WithEvents _PicLuci_0 As System.Windows.Forms.PictureBox
    Private WithEvents _PicLuci_1 As System.Windows.Forms.PictureBox
    Private WithEvents _PicLuci_2 As System.Windows.Forms.PictureBox
    Public WithEvents txtNInizInSud As System.Windows.Forms.TextBox
    Public WithEvents txtNInizInOvest As System.Windows.Forms.TextBox
    Public WithEvents txtNInizInEstSinistra As System.Windows.Forms.TextBox
    Public WithEvents txtNInizInEstDritto As System.Windows.Forms.TextBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents btnStart As System.Windows.Forms.Button
    Public WithEvents imgGialloSud As System.Windows.Forms.PictureBox
    Public WithEvents imgFrecciaVerdeEst As System.Windows.Forms.PictureBox
    Public WithEvents imgFrecciaGiallaEst As System.Windows.Forms.PictureBox
    Public WithEvents imgFrecciaRossaEst As System.Windows.Forms.PictureBox
    Private WithEvents _PicLuci_3 As System.Windows.Forms.PictureBox

    'Note: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSemafori))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdReset = New System.Windows.Forms.Button()
        Me._txtMaxElementi_3 = New System.Windows.Forms.TextBox()
        Me._txtMaxElementi_2 = New System.Windows.Forms.TextBox()
        Me._txtMaxElementi_1 = New System.Windows.Forms.TextBox()
        Me._txtSoglia_3 = New System.Windows.Forms.TextBox()
        Me._txtSoglia_2 = New System.Windows.Forms.TextBox()
        Me._txtSoglia_1 = New System.Windows.Forms.TextBox()
        Me._txtAttesaMedia_3 = New System.Windows.Forms.TextBox()
        Me._txtMaxAttesa_3 = New System.Windows.Forms.TextBox()
        Me._txtSigmaAttesa_3 = New System.Windows.Forms.TextBox()
        Me._txtSigmaAttesa_0 = New System.Windows.Forms.TextBox()
        Me._txtMaxAttesa_0 = New System.Windows.Forms.TextBox()
        Me._txtAttesaMedia_0 = New System.Windows.Forms.TextBox()
        Me._txtSigmaAttesa_1 = New System.Windows.Forms.TextBox()
        Me._txtMaxAttesa_1 = New System.Windows.Forms.TextBox()
        Me._txtAttesaMedia_1 = New System.Windows.Forms.TextBox()
        Me._txtAttesaMedia_2 = New System.Windows.Forms.TextBox()
        Me._txtMaxAttesa_2 = New System.Windows.Forms.TextBox()
        Me._txtSigmaAttesa_2 = New System.Windows.Forms.TextBox()
        Me._txtNelem_2 = New System.Windows.Forms.TextBox()
        Me._txtMaxElementi_0 = New System.Windows.Forms.TextBox()
        Me._txtSoglia_0 = New System.Windows.Forms.TextBox()
        Me._txtNelem_3 = New System.Windows.Forms.TextBox()
        Me._txtNelem_0 = New System.Windows.Forms.TextBox()
        Me._txtNelem_1 = New System.Windows.Forms.TextBox()
        Me._PicLuci_0 = New System.Windows.Forms.PictureBox()
        Me._PicLuci_1 = New System.Windows.Forms.PictureBox()
        Me._PicLuci_2 = New System.Windows.Forms.PictureBox()
        Me._PicLuci_3 = New System.Windows.Forms.PictureBox()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.imgVerdeSud = New System.Windows.Forms.PictureBox()
        Me.imgRossoSud = New System.Windows.Forms.PictureBox()
        Me.imgVerdeOvest = New System.Windows.Forms.PictureBox()
        Me.imgGialloOvest = New System.Windows.Forms.PictureBox()
        Me.imgRossoOvest = New System.Windows.Forms.PictureBox()
        Me.imgVerdeEst = New System.Windows.Forms.PictureBox()
        Me.imgGialloEst = New System.Windows.Forms.PictureBox()
        Me.imgRossoEst = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblInSud = New System.Windows.Forms.Label()
        Me.lblInOvest = New System.Windows.Forms.Label()
        Me.lblInEstSinistra = New System.Windows.Forms.Label()
        Me.lblInEstDritto = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Line6 = New System.Windows.Forms.Label()
        Me.Line5 = New System.Windows.Forms.Label()
        Me.Line4 = New System.Windows.Forms.Label()
        Me.Line3 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Shape7 = New System.Windows.Forms.Label()
        Me.Shape6 = New System.Windows.Forms.Label()
        Me.Shape5 = New System.Windows.Forms.Label()
        Me.Shape4 = New System.Windows.Forms.Label()
        Me.Shape2 = New System.Windows.Forms.Label()
        Me.Shape1 = New System.Windows.Forms.Label()
        Me.txtNInizInSud = New System.Windows.Forms.TextBox()
        Me.txtNInizInOvest = New System.Windows.Forms.TextBox()
        Me.txtNInizInEstSinistra = New System.Windows.Forms.TextBox()
        Me.txtNInizInEstDritto = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.imgGialloSud = New System.Windows.Forms.PictureBox()
        Me.imgFrecciaVerdeEst = New System.Windows.Forms.PictureBox()
        Me.imgFrecciaGiallaEst = New System.Windows.Forms.PictureBox()
        Me.imgFrecciaRossaEst = New System.Windows.Forms.PictureBox()
        CType(Me._PicLuci_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicLuci_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicLuci_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicLuci_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgVerdeSud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRossoSud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgVerdeOvest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgGialloOvest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRossoOvest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgVerdeEst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgGialloEst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRossoEst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgGialloSud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFrecciaVerdeEst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFrecciaGiallaEst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFrecciaRossaEst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Location = New System.Drawing.Point(32, 232)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset.Size = New System.Drawing.Size(48, 25)
        Me.cmdReset.TabIndex = 46
        Me.cmdReset.Text = "Reset"
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        '_txtMaxElementi_3
        '
        Me._txtMaxElementi_3.AcceptsReturn = True
        Me._txtMaxElementi_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtMaxElementi_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMaxElementi_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMaxElementi_3.Location = New System.Drawing.Point(328, 328)
        Me._txtMaxElementi_3.MaxLength = 0
        Me._txtMaxElementi_3.Name = "_txtMaxElementi_3"
        Me._txtMaxElementi_3.ReadOnly = True
        Me._txtMaxElementi_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMaxElementi_3.Size = New System.Drawing.Size(33, 20)
        Me._txtMaxElementi_3.TabIndex = 37
        '
        '_txtMaxElementi_2
        '
        Me._txtMaxElementi_2.AcceptsReturn = True
        Me._txtMaxElementi_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtMaxElementi_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMaxElementi_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMaxElementi_2.Location = New System.Drawing.Point(328, 304)
        Me._txtMaxElementi_2.MaxLength = 0
        Me._txtMaxElementi_2.Name = "_txtMaxElementi_2"
        Me._txtMaxElementi_2.ReadOnly = True
        Me._txtMaxElementi_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMaxElementi_2.Size = New System.Drawing.Size(33, 20)
        Me._txtMaxElementi_2.TabIndex = 36
        '
        '_txtMaxElementi_1
        '
        Me._txtMaxElementi_1.AcceptsReturn = True
        Me._txtMaxElementi_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtMaxElementi_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMaxElementi_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMaxElementi_1.Location = New System.Drawing.Point(328, 280)
        Me._txtMaxElementi_1.MaxLength = 0
        Me._txtMaxElementi_1.Name = "_txtMaxElementi_1"
        Me._txtMaxElementi_1.ReadOnly = True
        Me._txtMaxElementi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMaxElementi_1.Size = New System.Drawing.Size(33, 20)
        Me._txtMaxElementi_1.TabIndex = 35
        '
        '_txtSoglia_3
        '
        Me._txtSoglia_3.AcceptsReturn = True
        Me._txtSoglia_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtSoglia_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSoglia_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSoglia_3.Location = New System.Drawing.Point(368, 328)
        Me._txtSoglia_3.MaxLength = 0
        Me._txtSoglia_3.Name = "_txtSoglia_3"
        Me._txtSoglia_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSoglia_3.Size = New System.Drawing.Size(33, 20)
        Me._txtSoglia_3.TabIndex = 34
        Me._txtSoglia_3.Tag = "1"
        '
        '_txtSoglia_2
        '
        Me._txtSoglia_2.AcceptsReturn = True
        Me._txtSoglia_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtSoglia_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSoglia_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSoglia_2.Location = New System.Drawing.Point(368, 304)
        Me._txtSoglia_2.MaxLength = 0
        Me._txtSoglia_2.Name = "_txtSoglia_2"
        Me._txtSoglia_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSoglia_2.Size = New System.Drawing.Size(33, 20)
        Me._txtSoglia_2.TabIndex = 33
        Me._txtSoglia_2.Tag = "1"
        '
        '_txtSoglia_1
        '
        Me._txtSoglia_1.AcceptsReturn = True
        Me._txtSoglia_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtSoglia_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSoglia_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSoglia_1.Location = New System.Drawing.Point(368, 280)
        Me._txtSoglia_1.MaxLength = 0
        Me._txtSoglia_1.Name = "_txtSoglia_1"
        Me._txtSoglia_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSoglia_1.Size = New System.Drawing.Size(33, 20)
        Me._txtSoglia_1.TabIndex = 32
        Me._txtSoglia_1.Tag = "1"
        '
        '_txtAttesaMedia_3
        '
        Me._txtAttesaMedia_3.AcceptsReturn = True
        Me._txtAttesaMedia_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtAttesaMedia_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtAttesaMedia_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtAttesaMedia_3.Location = New System.Drawing.Point(408, 328)
        Me._txtAttesaMedia_3.MaxLength = 0
        Me._txtAttesaMedia_3.Name = "_txtAttesaMedia_3"
        Me._txtAttesaMedia_3.ReadOnly = True
        Me._txtAttesaMedia_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtAttesaMedia_3.Size = New System.Drawing.Size(33, 20)
        Me._txtAttesaMedia_3.TabIndex = 31
        '
        '_txtMaxAttesa_3
        '
        Me._txtMaxAttesa_3.AcceptsReturn = True
        Me._txtMaxAttesa_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtMaxAttesa_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMaxAttesa_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMaxAttesa_3.Location = New System.Drawing.Point(488, 328)
        Me._txtMaxAttesa_3.MaxLength = 0
        Me._txtMaxAttesa_3.Name = "_txtMaxAttesa_3"
        Me._txtMaxAttesa_3.ReadOnly = True
        Me._txtMaxAttesa_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMaxAttesa_3.Size = New System.Drawing.Size(33, 20)
        Me._txtMaxAttesa_3.TabIndex = 30
        '
        '_txtSigmaAttesa_3
        '
        Me._txtSigmaAttesa_3.AcceptsReturn = True
        Me._txtSigmaAttesa_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtSigmaAttesa_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSigmaAttesa_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSigmaAttesa_3.Location = New System.Drawing.Point(448, 328)
        Me._txtSigmaAttesa_3.MaxLength = 0
        Me._txtSigmaAttesa_3.Name = "_txtSigmaAttesa_3"
        Me._txtSigmaAttesa_3.ReadOnly = True
        Me._txtSigmaAttesa_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSigmaAttesa_3.Size = New System.Drawing.Size(33, 20)
        Me._txtSigmaAttesa_3.TabIndex = 29
        '
        '_txtSigmaAttesa_0
        '
        Me._txtSigmaAttesa_0.AcceptsReturn = True
        Me._txtSigmaAttesa_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtSigmaAttesa_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSigmaAttesa_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSigmaAttesa_0.Location = New System.Drawing.Point(448, 256)
        Me._txtSigmaAttesa_0.MaxLength = 0
        Me._txtSigmaAttesa_0.Name = "_txtSigmaAttesa_0"
        Me._txtSigmaAttesa_0.ReadOnly = True
        Me._txtSigmaAttesa_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSigmaAttesa_0.Size = New System.Drawing.Size(33, 20)
        Me._txtSigmaAttesa_0.TabIndex = 28
        '
        '_txtMaxAttesa_0
        '
        Me._txtMaxAttesa_0.AcceptsReturn = True
        Me._txtMaxAttesa_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtMaxAttesa_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMaxAttesa_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMaxAttesa_0.Location = New System.Drawing.Point(488, 256)
        Me._txtMaxAttesa_0.MaxLength = 0
        Me._txtMaxAttesa_0.Name = "_txtMaxAttesa_0"
        Me._txtMaxAttesa_0.ReadOnly = True
        Me._txtMaxAttesa_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMaxAttesa_0.Size = New System.Drawing.Size(33, 20)
        Me._txtMaxAttesa_0.TabIndex = 27
        '
        '_txtAttesaMedia_0
        '
        Me._txtAttesaMedia_0.AcceptsReturn = True
        Me._txtAttesaMedia_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtAttesaMedia_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtAttesaMedia_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtAttesaMedia_0.Location = New System.Drawing.Point(408, 256)
        Me._txtAttesaMedia_0.MaxLength = 0
        Me._txtAttesaMedia_0.Name = "_txtAttesaMedia_0"
        Me._txtAttesaMedia_0.ReadOnly = True
        Me._txtAttesaMedia_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtAttesaMedia_0.Size = New System.Drawing.Size(33, 20)
        Me._txtAttesaMedia_0.TabIndex = 26
        '
        '_txtSigmaAttesa_1
        '
        Me._txtSigmaAttesa_1.AcceptsReturn = True
        Me._txtSigmaAttesa_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtSigmaAttesa_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSigmaAttesa_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSigmaAttesa_1.Location = New System.Drawing.Point(448, 280)
        Me._txtSigmaAttesa_1.MaxLength = 0
        Me._txtSigmaAttesa_1.Name = "_txtSigmaAttesa_1"
        Me._txtSigmaAttesa_1.ReadOnly = True
        Me._txtSigmaAttesa_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSigmaAttesa_1.Size = New System.Drawing.Size(33, 20)
        Me._txtSigmaAttesa_1.TabIndex = 25
        '
        '_txtMaxAttesa_1
        '
        Me._txtMaxAttesa_1.AcceptsReturn = True
        Me._txtMaxAttesa_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtMaxAttesa_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMaxAttesa_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMaxAttesa_1.Location = New System.Drawing.Point(488, 280)
        Me._txtMaxAttesa_1.MaxLength = 0
        Me._txtMaxAttesa_1.Name = "_txtMaxAttesa_1"
        Me._txtMaxAttesa_1.ReadOnly = True
        Me._txtMaxAttesa_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMaxAttesa_1.Size = New System.Drawing.Size(33, 20)
        Me._txtMaxAttesa_1.TabIndex = 24
        '
        '_txtAttesaMedia_1
        '
        Me._txtAttesaMedia_1.AcceptsReturn = True
        Me._txtAttesaMedia_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtAttesaMedia_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtAttesaMedia_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtAttesaMedia_1.Location = New System.Drawing.Point(408, 280)
        Me._txtAttesaMedia_1.MaxLength = 0
        Me._txtAttesaMedia_1.Name = "_txtAttesaMedia_1"
        Me._txtAttesaMedia_1.ReadOnly = True
        Me._txtAttesaMedia_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtAttesaMedia_1.Size = New System.Drawing.Size(33, 20)
        Me._txtAttesaMedia_1.TabIndex = 23
        '
        '_txtAttesaMedia_2
        '
        Me._txtAttesaMedia_2.AcceptsReturn = True
        Me._txtAttesaMedia_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtAttesaMedia_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtAttesaMedia_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtAttesaMedia_2.Location = New System.Drawing.Point(408, 304)
        Me._txtAttesaMedia_2.MaxLength = 0
        Me._txtAttesaMedia_2.Name = "_txtAttesaMedia_2"
        Me._txtAttesaMedia_2.ReadOnly = True
        Me._txtAttesaMedia_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtAttesaMedia_2.Size = New System.Drawing.Size(33, 20)
        Me._txtAttesaMedia_2.TabIndex = 19
        '
        '_txtMaxAttesa_2
        '
        Me._txtMaxAttesa_2.AcceptsReturn = True
        Me._txtMaxAttesa_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtMaxAttesa_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMaxAttesa_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMaxAttesa_2.Location = New System.Drawing.Point(488, 304)
        Me._txtMaxAttesa_2.MaxLength = 0
        Me._txtMaxAttesa_2.Name = "_txtMaxAttesa_2"
        Me._txtMaxAttesa_2.ReadOnly = True
        Me._txtMaxAttesa_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMaxAttesa_2.Size = New System.Drawing.Size(33, 20)
        Me._txtMaxAttesa_2.TabIndex = 18
        '
        '_txtSigmaAttesa_2
        '
        Me._txtSigmaAttesa_2.AcceptsReturn = True
        Me._txtSigmaAttesa_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtSigmaAttesa_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSigmaAttesa_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSigmaAttesa_2.Location = New System.Drawing.Point(448, 304)
        Me._txtSigmaAttesa_2.MaxLength = 0
        Me._txtSigmaAttesa_2.Name = "_txtSigmaAttesa_2"
        Me._txtSigmaAttesa_2.ReadOnly = True
        Me._txtSigmaAttesa_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSigmaAttesa_2.Size = New System.Drawing.Size(33, 20)
        Me._txtSigmaAttesa_2.TabIndex = 17
        '
        '_txtNelem_2
        '
        Me._txtNelem_2.AcceptsReturn = True
        Me._txtNelem_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtNelem_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtNelem_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtNelem_2.Location = New System.Drawing.Point(128, 144)
        Me._txtNelem_2.MaxLength = 0
        Me._txtNelem_2.Name = "_txtNelem_2"
        Me._txtNelem_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtNelem_2.Size = New System.Drawing.Size(33, 20)
        Me._txtNelem_2.TabIndex = 15
        '
        '_txtMaxElementi_0
        '
        Me._txtMaxElementi_0.AcceptsReturn = True
        Me._txtMaxElementi_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtMaxElementi_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtMaxElementi_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtMaxElementi_0.Location = New System.Drawing.Point(328, 256)
        Me._txtMaxElementi_0.MaxLength = 0
        Me._txtMaxElementi_0.Name = "_txtMaxElementi_0"
        Me._txtMaxElementi_0.ReadOnly = True
        Me._txtMaxElementi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtMaxElementi_0.Size = New System.Drawing.Size(33, 20)
        Me._txtMaxElementi_0.TabIndex = 12
        '
        '_txtSoglia_0
        '
        Me._txtSoglia_0.AcceptsReturn = True
        Me._txtSoglia_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtSoglia_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtSoglia_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtSoglia_0.Location = New System.Drawing.Point(368, 256)
        Me._txtSoglia_0.MaxLength = 0
        Me._txtSoglia_0.Name = "_txtSoglia_0"
        Me._txtSoglia_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtSoglia_0.Size = New System.Drawing.Size(33, 20)
        Me._txtSoglia_0.TabIndex = 11
        Me._txtSoglia_0.Tag = "1"
        '
        '_txtNelem_3
        '
        Me._txtNelem_3.AcceptsReturn = True
        Me._txtNelem_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtNelem_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtNelem_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtNelem_3.Location = New System.Drawing.Point(288, 144)
        Me._txtNelem_3.MaxLength = 0
        Me._txtNelem_3.Name = "_txtNelem_3"
        Me._txtNelem_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtNelem_3.Size = New System.Drawing.Size(33, 20)
        Me._txtNelem_3.TabIndex = 9
        '
        '_txtNelem_0
        '
        Me._txtNelem_0.AcceptsReturn = True
        Me._txtNelem_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtNelem_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtNelem_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtNelem_0.Location = New System.Drawing.Point(312, 0)
        Me._txtNelem_0.MaxLength = 0
        Me._txtNelem_0.Name = "_txtNelem_0"
        Me._txtNelem_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtNelem_0.Size = New System.Drawing.Size(33, 20)
        Me._txtNelem_0.TabIndex = 8
        '
        '_txtNelem_1
        '
        Me._txtNelem_1.AcceptsReturn = True
        Me._txtNelem_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtNelem_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtNelem_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtNelem_1.Location = New System.Drawing.Point(312, 16)
        Me._txtNelem_1.MaxLength = 0
        Me._txtNelem_1.Name = "_txtNelem_1"
        Me._txtNelem_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtNelem_1.Size = New System.Drawing.Size(33, 20)
        Me._txtNelem_1.TabIndex = 7
        '
        '_PicLuci_0
        '
        Me._PicLuci_0.BackColor = System.Drawing.Color.Transparent
        Me._PicLuci_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicLuci_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._PicLuci_0.Image = CType(resources.GetObject("_PicLuci_0.Image"), System.Drawing.Image)
        Me._PicLuci_0.Location = New System.Drawing.Point(504, 152)
        Me._PicLuci_0.Name = "_PicLuci_0"
        Me._PicLuci_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicLuci_0.Size = New System.Drawing.Size(16, 16)
        Me._PicLuci_0.TabIndex = 6
        Me._PicLuci_0.TabStop = False
        Me._PicLuci_0.Visible = False
        '
        '_PicLuci_1
        '
        Me._PicLuci_1.BackColor = System.Drawing.Color.Transparent
        Me._PicLuci_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicLuci_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._PicLuci_1.Image = CType(resources.GetObject("_PicLuci_1.Image"), System.Drawing.Image)
        Me._PicLuci_1.Location = New System.Drawing.Point(480, 152)
        Me._PicLuci_1.Name = "_PicLuci_1"
        Me._PicLuci_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicLuci_1.Size = New System.Drawing.Size(16, 16)
        Me._PicLuci_1.TabIndex = 5
        Me._PicLuci_1.TabStop = False
        Me._PicLuci_1.Visible = False
        '
        '_PicLuci_2
        '
        Me._PicLuci_2.BackColor = System.Drawing.Color.Transparent
        Me._PicLuci_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicLuci_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._PicLuci_2.Image = CType(resources.GetObject("_PicLuci_2.Image"), System.Drawing.Image)
        Me._PicLuci_2.Location = New System.Drawing.Point(456, 152)
        Me._PicLuci_2.Name = "_PicLuci_2"
        Me._PicLuci_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicLuci_2.Size = New System.Drawing.Size(16, 16)
        Me._PicLuci_2.TabIndex = 4
        Me._PicLuci_2.TabStop = False
        Me._PicLuci_2.Visible = False
        '
        '_PicLuci_3
        '
        Me._PicLuci_3.BackColor = System.Drawing.Color.Transparent
        Me._PicLuci_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicLuci_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._PicLuci_3.Image = CType(resources.GetObject("_PicLuci_3.Image"), System.Drawing.Image)
        Me._PicLuci_3.Location = New System.Drawing.Point(432, 152)
        Me._PicLuci_3.Name = "_PicLuci_3"
        Me._PicLuci_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicLuci_3.Size = New System.Drawing.Size(16, 16)
        Me._PicLuci_3.TabIndex = 3
        Me._PicLuci_3.TabStop = False
        Me._PicLuci_3.Visible = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(32, 280)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(48, 25)
        Me.Command1.TabIndex = 2
        Me.Command1.Text = "Fine"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'imgVerdeSud
        '
        Me.imgVerdeSud.BackColor = System.Drawing.Color.Transparent
        Me.imgVerdeSud.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgVerdeSud.Location = New System.Drawing.Point(269, 177)
        Me.imgVerdeSud.Name = "imgVerdeSud"
        Me.imgVerdeSud.Size = New System.Drawing.Size(17, 17)
        Me.imgVerdeSud.TabIndex = 48
        Me.imgVerdeSud.TabStop = False
        '
        'imgRossoSud
        '
        Me.imgRossoSud.BackColor = System.Drawing.Color.Transparent
        Me.imgRossoSud.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgRossoSud.Location = New System.Drawing.Point(269, 144)
        Me.imgRossoSud.Name = "imgRossoSud"
        Me.imgRossoSud.Size = New System.Drawing.Size(17, 17)
        Me.imgRossoSud.TabIndex = 49
        Me.imgRossoSud.TabStop = False
        '
        'imgVerdeOvest
        '
        Me.imgVerdeOvest.BackColor = System.Drawing.Color.Transparent
        Me.imgVerdeOvest.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgVerdeOvest.Location = New System.Drawing.Point(165, 144)
        Me.imgVerdeOvest.Name = "imgVerdeOvest"
        Me.imgVerdeOvest.Size = New System.Drawing.Size(17, 17)
        Me.imgVerdeOvest.TabIndex = 50
        Me.imgVerdeOvest.TabStop = False
        '
        'imgGialloOvest
        '
        Me.imgGialloOvest.BackColor = System.Drawing.Color.Transparent
        Me.imgGialloOvest.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgGialloOvest.Location = New System.Drawing.Point(181, 144)
        Me.imgGialloOvest.Name = "imgGialloOvest"
        Me.imgGialloOvest.Size = New System.Drawing.Size(17, 17)
        Me.imgGialloOvest.TabIndex = 51
        Me.imgGialloOvest.TabStop = False
        '
        'imgRossoOvest
        '
        Me.imgRossoOvest.BackColor = System.Drawing.Color.Transparent
        Me.imgRossoOvest.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgRossoOvest.Location = New System.Drawing.Point(197, 144)
        Me.imgRossoOvest.Name = "imgRossoOvest"
        Me.imgRossoOvest.Size = New System.Drawing.Size(16, 17)
        Me.imgRossoOvest.TabIndex = 52
        Me.imgRossoOvest.TabStop = False
        '
        'imgVerdeEst
        '
        Me.imgVerdeEst.BackColor = System.Drawing.Color.Transparent
        Me.imgVerdeEst.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgVerdeEst.Location = New System.Drawing.Point(288, 0)
        Me.imgVerdeEst.Name = "imgVerdeEst"
        Me.imgVerdeEst.Size = New System.Drawing.Size(17, 17)
        Me.imgVerdeEst.TabIndex = 53
        Me.imgVerdeEst.TabStop = False
        '
        'imgGialloEst
        '
        Me.imgGialloEst.BackColor = System.Drawing.Color.Transparent
        Me.imgGialloEst.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgGialloEst.Location = New System.Drawing.Point(272, 0)
        Me.imgGialloEst.Name = "imgGialloEst"
        Me.imgGialloEst.Size = New System.Drawing.Size(17, 17)
        Me.imgGialloEst.TabIndex = 54
        Me.imgGialloEst.TabStop = False
        '
        'imgRossoEst
        '
        Me.imgRossoEst.BackColor = System.Drawing.Color.Transparent
        Me.imgRossoEst.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgRossoEst.Location = New System.Drawing.Point(256, 0)
        Me.imgRossoEst.Name = "imgRossoEst"
        Me.imgRossoEst.Size = New System.Drawing.Size(17, 17)
        Me.imgRossoEst.TabIndex = 55
        Me.imgRossoEst.TabStop = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(328, 144)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(48, 17)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "InSud"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(80, 144)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(48, 17)
        Me.Label12.TabIndex = 44
        Me.Label12.Text = "InOvest"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(352, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(73, 17)
        Me.Label11.TabIndex = 43
        Me.Label11.Text = "InEstSinistra"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(352, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(60, 17)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "InEstDritto"
        '
        'lblInSud
        '
        Me.lblInSud.BackColor = System.Drawing.Color.Transparent
        Me.lblInSud.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInSud.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInSud.Location = New System.Drawing.Point(280, 328)
        Me.lblInSud.Name = "lblInSud"
        Me.lblInSud.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInSud.Size = New System.Drawing.Size(40, 17)
        Me.lblInSud.TabIndex = 41
        Me.lblInSud.Text = "InSud"
        '
        'lblInOvest
        '
        Me.lblInOvest.BackColor = System.Drawing.Color.Transparent
        Me.lblInOvest.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInOvest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInOvest.Location = New System.Drawing.Point(280, 304)
        Me.lblInOvest.Name = "lblInOvest"
        Me.lblInOvest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInOvest.Size = New System.Drawing.Size(48, 17)
        Me.lblInOvest.TabIndex = 40
        Me.lblInOvest.Text = "InOvest"
        '
        'lblInEstSinistra
        '
        Me.lblInEstSinistra.BackColor = System.Drawing.Color.Transparent
        Me.lblInEstSinistra.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInEstSinistra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInEstSinistra.Location = New System.Drawing.Point(267, 280)
        Me.lblInEstSinistra.Name = "lblInEstSinistra"
        Me.lblInEstSinistra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInEstSinistra.Size = New System.Drawing.Size(65, 17)
        Me.lblInEstSinistra.TabIndex = 39
        Me.lblInEstSinistra.Text = "InEstSinistra"
        '
        'lblInEstDritto
        '
        Me.lblInEstDritto.BackColor = System.Drawing.Color.Transparent
        Me.lblInEstDritto.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInEstDritto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInEstDritto.Location = New System.Drawing.Point(267, 256)
        Me.lblInEstDritto.Name = "lblInEstDritto"
        Me.lblInEstDritto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInEstDritto.Size = New System.Drawing.Size(59, 17)
        Me.lblInEstDritto.TabIndex = 38
        Me.lblInEstDritto.Text = "InEstDritto"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(408, 224)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(41, 25)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "attesa media"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(448, 224)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(41, 25)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "scarto attesa"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(488, 224)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(48, 25)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "attesa massima"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(128, 165)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(49, 17)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "in coda"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(320, 224)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(48, 25)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "max elementi"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(368, 224)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(40, 25)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "soglia allarme"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(288, 165)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(49, 17)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "in coda"
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.Color.White
        Me.Line6.Location = New System.Drawing.Point(240, 280)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(1, 88)
        Me.Line6.TabIndex = 56
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.Color.White
        Me.Line5.Location = New System.Drawing.Point(376, 72)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(144, 1)
        Me.Line5.TabIndex = 57
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.Color.White
        Me.Line4.Location = New System.Drawing.Point(240, 136)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(1, 152)
        Me.Line4.TabIndex = 58
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.White
        Me.Line3.Location = New System.Drawing.Point(272, 104)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(248, 1)
        Me.Line3.TabIndex = 59
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.White
        Me.Line2.Location = New System.Drawing.Point(0, 104)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(208, 1)
        Me.Line2.TabIndex = 60
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.White
        Me.Line1.Location = New System.Drawing.Point(272, 72)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(104, 1)
        Me.Line1.TabIndex = 61
        '
        'Shape7
        '
        Me.Shape7.BackColor = System.Drawing.Color.White
        Me.Shape7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape7.Location = New System.Drawing.Point(240, 136)
        Me.Shape7.Name = "Shape7"
        Me.Shape7.Size = New System.Drawing.Size(25, 9)
        Me.Shape7.TabIndex = 62
        '
        'Shape6
        '
        Me.Shape6.BackColor = System.Drawing.Color.White
        Me.Shape6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape6.Location = New System.Drawing.Point(208, 104)
        Me.Shape6.Name = "Shape6"
        Me.Shape6.Size = New System.Drawing.Size(9, 33)
        Me.Shape6.TabIndex = 63
        '
        'Shape5
        '
        Me.Shape5.BackColor = System.Drawing.Color.White
        Me.Shape5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape5.Location = New System.Drawing.Point(264, 72)
        Me.Shape5.Name = "Shape5"
        Me.Shape5.Size = New System.Drawing.Size(9, 33)
        Me.Shape5.TabIndex = 64
        '
        'Shape4
        '
        Me.Shape4.BackColor = System.Drawing.Color.White
        Me.Shape4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape4.Location = New System.Drawing.Point(264, 40)
        Me.Shape4.Name = "Shape4"
        Me.Shape4.Size = New System.Drawing.Size(9, 33)
        Me.Shape4.TabIndex = 65
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Shape2.Location = New System.Drawing.Point(216, 136)
        Me.Shape2.Name = "Shape2"
        Me.Shape2.Size = New System.Drawing.Size(49, 241)
        Me.Shape2.TabIndex = 66
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Shape1.Location = New System.Drawing.Point(-40, 40)
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Size = New System.Drawing.Size(568, 97)
        Me.Shape1.TabIndex = 67
        '
        'txtNInizInSud
        '
        Me.txtNInizInSud.AcceptsReturn = True
        Me.txtNInizInSud.BackColor = System.Drawing.SystemColors.Window
        Me.txtNInizInSud.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNInizInSud.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNInizInSud.Location = New System.Drawing.Point(165, 328)
        Me.txtNInizInSud.MaxLength = 0
        Me.txtNInizInSud.Name = "txtNInizInSud"
        Me.txtNInizInSud.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNInizInSud.Size = New System.Drawing.Size(33, 20)
        Me.txtNInizInSud.TabIndex = 71
        Me.txtNInizInSud.Text = "0"
        '
        'txtNInizInOvest
        '
        Me.txtNInizInOvest.AcceptsReturn = True
        Me.txtNInizInOvest.BackColor = System.Drawing.SystemColors.Window
        Me.txtNInizInOvest.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNInizInOvest.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNInizInOvest.Location = New System.Drawing.Point(165, 304)
        Me.txtNInizInOvest.MaxLength = 0
        Me.txtNInizInOvest.Name = "txtNInizInOvest"
        Me.txtNInizInOvest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNInizInOvest.Size = New System.Drawing.Size(33, 20)
        Me.txtNInizInOvest.TabIndex = 70
        Me.txtNInizInOvest.Text = "0"
        '
        'txtNInizInEstSinistra
        '
        Me.txtNInizInEstSinistra.AcceptsReturn = True
        Me.txtNInizInEstSinistra.BackColor = System.Drawing.SystemColors.Window
        Me.txtNInizInEstSinistra.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNInizInEstSinistra.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNInizInEstSinistra.Location = New System.Drawing.Point(165, 280)
        Me.txtNInizInEstSinistra.MaxLength = 0
        Me.txtNInizInEstSinistra.Name = "txtNInizInEstSinistra"
        Me.txtNInizInEstSinistra.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNInizInEstSinistra.Size = New System.Drawing.Size(33, 20)
        Me.txtNInizInEstSinistra.TabIndex = 69
        Me.txtNInizInEstSinistra.Text = "0"
        '
        'txtNInizInEstDritto
        '
        Me.txtNInizInEstDritto.AcceptsReturn = True
        Me.txtNInizInEstDritto.BackColor = System.Drawing.SystemColors.Window
        Me.txtNInizInEstDritto.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNInizInEstDritto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNInizInEstDritto.Location = New System.Drawing.Point(165, 256)
        Me.txtNInizInEstDritto.MaxLength = 0
        Me.txtNInizInEstDritto.Name = "txtNInizInEstDritto"
        Me.txtNInizInEstDritto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNInizInEstDritto.Size = New System.Drawing.Size(33, 20)
        Me.txtNInizInEstDritto.TabIndex = 68
        Me.txtNInizInEstDritto.Text = "0"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(164, 224)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(34, 28)
        Me.Label16.TabIndex = 72
        Me.Label16.Text = "n. Iniz."
        '
        'btnStart
        '
        Me.btnStart.BackColor = System.Drawing.SystemColors.Control
        Me.btnStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnStart.Location = New System.Drawing.Point(32, 256)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnStart.Size = New System.Drawing.Size(48, 25)
        Me.btnStart.TabIndex = 73
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = False
        '
        'imgGialloSud
        '
        Me.imgGialloSud.BackColor = System.Drawing.Color.Transparent
        Me.imgGialloSud.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgGialloSud.Location = New System.Drawing.Point(269, 160)
        Me.imgGialloSud.Name = "imgGialloSud"
        Me.imgGialloSud.Size = New System.Drawing.Size(17, 17)
        Me.imgGialloSud.TabIndex = 74
        Me.imgGialloSud.TabStop = False
        '
        'imgFrecciaVerdeEst
        '
        Me.imgFrecciaVerdeEst.BackColor = System.Drawing.Color.Transparent
        Me.imgFrecciaVerdeEst.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgFrecciaVerdeEst.Location = New System.Drawing.Point(288, 16)
        Me.imgFrecciaVerdeEst.Name = "imgFrecciaVerdeEst"
        Me.imgFrecciaVerdeEst.Size = New System.Drawing.Size(17, 17)
        Me.imgFrecciaVerdeEst.TabIndex = 75
        Me.imgFrecciaVerdeEst.TabStop = False
        '
        'imgFrecciaGiallaEst
        '
        Me.imgFrecciaGiallaEst.BackColor = System.Drawing.Color.Transparent
        Me.imgFrecciaGiallaEst.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgFrecciaGiallaEst.Location = New System.Drawing.Point(272, 16)
        Me.imgFrecciaGiallaEst.Name = "imgFrecciaGiallaEst"
        Me.imgFrecciaGiallaEst.Size = New System.Drawing.Size(17, 17)
        Me.imgFrecciaGiallaEst.TabIndex = 76
        Me.imgFrecciaGiallaEst.TabStop = False
        '
        'imgFrecciaRossaEst
        '
        Me.imgFrecciaRossaEst.BackColor = System.Drawing.Color.Transparent
        Me.imgFrecciaRossaEst.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgFrecciaRossaEst.Location = New System.Drawing.Point(256, 16)
        Me.imgFrecciaRossaEst.Name = "imgFrecciaRossaEst"
        Me.imgFrecciaRossaEst.Size = New System.Drawing.Size(17, 17)
        Me.imgFrecciaRossaEst.TabIndex = 77
        Me.imgFrecciaRossaEst.TabStop = False
        '
        'frmSemafori
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(527, 376)
        Me.Controls.Add(Me.imgFrecciaVerdeEst)
        Me.Controls.Add(Me.imgFrecciaGiallaEst)
        Me.Controls.Add(Me.imgFrecciaRossaEst)
        Me.Controls.Add(Me.imgGialloSud)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtNInizInSud)
        Me.Controls.Add(Me.txtNInizInOvest)
        Me.Controls.Add(Me.txtNInizInEstSinistra)
        Me.Controls.Add(Me.txtNInizInEstDritto)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me._txtMaxElementi_3)
        Me.Controls.Add(Me._txtMaxElementi_2)
        Me.Controls.Add(Me._txtMaxElementi_1)
        Me.Controls.Add(Me._txtSoglia_3)
        Me.Controls.Add(Me._txtSoglia_2)
        Me.Controls.Add(Me._txtSoglia_1)
        Me.Controls.Add(Me._txtAttesaMedia_3)
        Me.Controls.Add(Me._txtMaxAttesa_3)
        Me.Controls.Add(Me._txtSigmaAttesa_3)
        Me.Controls.Add(Me._txtSigmaAttesa_0)
        Me.Controls.Add(Me._txtMaxAttesa_0)
        Me.Controls.Add(Me._txtAttesaMedia_0)
        Me.Controls.Add(Me._txtSigmaAttesa_1)
        Me.Controls.Add(Me._txtMaxAttesa_1)
        Me.Controls.Add(Me._txtAttesaMedia_1)
        Me.Controls.Add(Me._txtAttesaMedia_2)
        Me.Controls.Add(Me._txtMaxAttesa_2)
        Me.Controls.Add(Me._txtSigmaAttesa_2)
        Me.Controls.Add(Me._txtNelem_2)
        Me.Controls.Add(Me._txtMaxElementi_0)
        Me.Controls.Add(Me._txtSoglia_0)
        Me.Controls.Add(Me._txtNelem_3)
        Me.Controls.Add(Me._txtNelem_0)
        Me.Controls.Add(Me._txtNelem_1)
        Me.Controls.Add(Me._PicLuci_0)
        Me.Controls.Add(Me._PicLuci_1)
        Me.Controls.Add(Me._PicLuci_2)
        Me.Controls.Add(Me._PicLuci_3)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.imgVerdeSud)
        Me.Controls.Add(Me.imgRossoSud)
        Me.Controls.Add(Me.imgRossoOvest)
        Me.Controls.Add(Me.imgVerdeEst)
        Me.Controls.Add(Me.imgGialloEst)
        Me.Controls.Add(Me.imgRossoEst)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblInSud)
        Me.Controls.Add(Me.lblInOvest)
        Me.Controls.Add(Me.lblInEstSinistra)
        Me.Controls.Add(Me.lblInEstDritto)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Shape7)
        Me.Controls.Add(Me.Shape6)
        Me.Controls.Add(Me.Shape5)
        Me.Controls.Add(Me.Shape4)
        Me.Controls.Add(Me.Shape2)
        Me.Controls.Add(Me.Shape1)
        Me.Controls.Add(Me.imgGialloOvest)
        Me.Controls.Add(Me.imgVerdeOvest)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(140, 75)
        Me.MaximizeBox = False
        Me.Name = "frmSemafori"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Incrocio"
        CType(Me._PicLuci_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicLuci_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicLuci_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicLuci_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgVerdeSud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRossoSud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgVerdeOvest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgGialloOvest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRossoOvest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgVerdeEst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgGialloEst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRossoEst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgGialloSud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFrecciaVerdeEst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFrecciaGiallaEst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFrecciaRossaEst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
