<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCryptoSys
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents txtOutputBlock As System.Windows.Forms.TextBox
	Public WithEvents cmdGenIV As System.Windows.Forms.Button
	Public WithEvents txtDecrypt As System.Windows.Forms.TextBox
	Public WithEvents txtInputBlock As System.Windows.Forms.TextBox
	Public WithEvents txtDecryptHex As System.Windows.Forms.TextBox
	Public WithEvents cmdGenKeyPrompt As System.Windows.Forms.Button
	Public WithEvents optPTHex As System.Windows.Forms.RadioButton
	Public WithEvents optPTAlpha As System.Windows.Forms.RadioButton
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents txtIVAsString As System.Windows.Forms.TextBox
	Public WithEvents cmdGenKey As System.Windows.Forms.Button
	Public WithEvents txtIV As System.Windows.Forms.TextBox
	Public WithEvents optNoPad As System.Windows.Forms.RadioButton
	Public WithEvents optPad As System.Windows.Forms.RadioButton
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents optModeCTR As System.Windows.Forms.RadioButton
	Public WithEvents optModeCBC As System.Windows.Forms.RadioButton
	Public WithEvents optModeECB As System.Windows.Forms.RadioButton
	Public WithEvents grpMode As System.Windows.Forms.GroupBox
	Public WithEvents optAES256 As System.Windows.Forms.RadioButton
	Public WithEvents optAES192 As System.Windows.Forms.RadioButton
	Public WithEvents optAES128 As System.Windows.Forms.RadioButton
	Public WithEvents optBLF As System.Windows.Forms.RadioButton
	Public WithEvents optTDEA As System.Windows.Forms.RadioButton
	Public WithEvents optDES As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents txtCipher64 As System.Windows.Forms.TextBox
	Public WithEvents optAlphaKey As System.Windows.Forms.RadioButton
	Public WithEvents optHexKey As System.Windows.Forms.RadioButton
	Public WithEvents grpKeyForm As System.Windows.Forms.GroupBox
	Public WithEvents txtCipherHex As System.Windows.Forms.TextBox
	Public WithEvents txtCipher As System.Windows.Forms.TextBox
	Public WithEvents cmdDecrypt As System.Windows.Forms.Button
	Public WithEvents txtKeyAsString As System.Windows.Forms.TextBox
	Public WithEvents cmdSetKey As System.Windows.Forms.Button
	Public WithEvents cmdEncrypt As System.Windows.Forms.Button
	Public WithEvents txtKey As System.Windows.Forms.TextBox
	Public WithEvents txtPlain As System.Windows.Forms.TextBox
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCryptoSys))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.optModeCFB = New System.Windows.Forms.RadioButton
        Me.cmdClose = New System.Windows.Forms.Button
        Me.txtOutputBlock = New System.Windows.Forms.TextBox
        Me.cmdGenIV = New System.Windows.Forms.Button
        Me.txtDecrypt = New System.Windows.Forms.TextBox
        Me.txtInputBlock = New System.Windows.Forms.TextBox
        Me.txtDecryptHex = New System.Windows.Forms.TextBox
        Me.cmdGenKeyPrompt = New System.Windows.Forms.Button
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.optPTHex = New System.Windows.Forms.RadioButton
        Me.optPTAlpha = New System.Windows.Forms.RadioButton
        Me.txtIVAsString = New System.Windows.Forms.TextBox
        Me.cmdGenKey = New System.Windows.Forms.Button
        Me.txtIV = New System.Windows.Forms.TextBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.optPadW3C = New System.Windows.Forms.RadioButton
        Me.optPadX923 = New System.Windows.Forms.RadioButton
        Me.optPad1Zero = New System.Windows.Forms.RadioButton
        Me.optNoPad = New System.Windows.Forms.RadioButton
        Me.optPad = New System.Windows.Forms.RadioButton
        Me.grpMode = New System.Windows.Forms.GroupBox
        Me.optModeOFB = New System.Windows.Forms.RadioButton
        Me.optModeCTR = New System.Windows.Forms.RadioButton
        Me.optModeCBC = New System.Windows.Forms.RadioButton
        Me.optModeECB = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.optAES256 = New System.Windows.Forms.RadioButton
        Me.optAES192 = New System.Windows.Forms.RadioButton
        Me.optAES128 = New System.Windows.Forms.RadioButton
        Me.optBLF = New System.Windows.Forms.RadioButton
        Me.optTDEA = New System.Windows.Forms.RadioButton
        Me.optDES = New System.Windows.Forms.RadioButton
        Me.txtCipher64 = New System.Windows.Forms.TextBox
        Me.grpKeyForm = New System.Windows.Forms.GroupBox
        Me.optAlphaKey = New System.Windows.Forms.RadioButton
        Me.optHexKey = New System.Windows.Forms.RadioButton
        Me.txtCipherHex = New System.Windows.Forms.TextBox
        Me.txtCipher = New System.Windows.Forms.TextBox
        Me.cmdDecrypt = New System.Windows.Forms.Button
        Me.txtKeyAsString = New System.Windows.Forms.TextBox
        Me.cmdSetKey = New System.Windows.Forms.Button
        Me.cmdEncrypt = New System.Windows.Forms.Button
        Me.txtKey = New System.Windows.Forms.TextBox
        Me.txtPlain = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me._Label2_1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me._Label2_0 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.lblVersion = New System.Windows.Forms.Label
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.grpMode.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.grpKeyForm.SuspendLayout()
        Me.SuspendLayout()
        '
        'optModeCFB
        '
        Me.optModeCFB.BackColor = System.Drawing.SystemColors.Control
        Me.optModeCFB.Cursor = System.Windows.Forms.Cursors.Default
        Me.optModeCFB.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optModeCFB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optModeCFB.Location = New System.Drawing.Point(59, 38)
        Me.optModeCFB.Name = "optModeCFB"
        Me.optModeCFB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optModeCFB.Size = New System.Drawing.Size(54, 15)
        Me.optModeCFB.TabIndex = 54
        Me.optModeCFB.TabStop = True
        Me.optModeCFB.Text = "CFB"
        Me.ToolTip1.SetToolTip(Me.optModeCFB, "CFB128 for AES otherwise CFB64")
        Me.optModeCFB.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(689, 8)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(89, 33)
        Me.cmdClose.TabIndex = 52
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'txtOutputBlock
        '
        Me.txtOutputBlock.AcceptsReturn = True
        Me.txtOutputBlock.BackColor = System.Drawing.SystemColors.Menu
        Me.txtOutputBlock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOutputBlock.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOutputBlock.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutputBlock.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOutputBlock.Location = New System.Drawing.Point(112, 457)
        Me.txtOutputBlock.MaxLength = 0
        Me.txtOutputBlock.Name = "txtOutputBlock"
        Me.txtOutputBlock.ReadOnly = True
        Me.txtOutputBlock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOutputBlock.Size = New System.Drawing.Size(666, 20)
        Me.txtOutputBlock.TabIndex = 50
        Me.txtOutputBlock.TabStop = False
        '
        'cmdGenIV
        '
        Me.cmdGenIV.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGenIV.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGenIV.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGenIV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGenIV.Location = New System.Drawing.Point(573, 161)
        Me.cmdGenIV.Name = "cmdGenIV"
        Me.cmdGenIV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGenIV.Size = New System.Drawing.Size(142, 31)
        Me.cmdGenIV.TabIndex = 49
        Me.cmdGenIV.Text = "Generate &Random IV"
        Me.cmdGenIV.UseVisualStyleBackColor = False
        '
        'txtDecrypt
        '
        Me.txtDecrypt.AcceptsReturn = True
        Me.txtDecrypt.BackColor = System.Drawing.SystemColors.Menu
        Me.txtDecrypt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDecrypt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDecrypt.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDecrypt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDecrypt.Location = New System.Drawing.Point(112, 481)
        Me.txtDecrypt.MaxLength = 0
        Me.txtDecrypt.Name = "txtDecrypt"
        Me.txtDecrypt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDecrypt.Size = New System.Drawing.Size(666, 20)
        Me.txtDecrypt.TabIndex = 46
        Me.txtDecrypt.TabStop = False
        '
        'txtInputBlock
        '
        Me.txtInputBlock.AcceptsReturn = True
        Me.txtInputBlock.BackColor = System.Drawing.SystemColors.Menu
        Me.txtInputBlock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInputBlock.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInputBlock.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInputBlock.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInputBlock.Location = New System.Drawing.Point(112, 319)
        Me.txtInputBlock.MaxLength = 0
        Me.txtInputBlock.Name = "txtInputBlock"
        Me.txtInputBlock.ReadOnly = True
        Me.txtInputBlock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInputBlock.Size = New System.Drawing.Size(666, 20)
        Me.txtInputBlock.TabIndex = 44
        Me.txtInputBlock.TabStop = False
        '
        'txtDecryptHex
        '
        Me.txtDecryptHex.AcceptsReturn = True
        Me.txtDecryptHex.BackColor = System.Drawing.SystemColors.Menu
        Me.txtDecryptHex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDecryptHex.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDecryptHex.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDecryptHex.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDecryptHex.Location = New System.Drawing.Point(112, 505)
        Me.txtDecryptHex.MaxLength = 0
        Me.txtDecryptHex.Name = "txtDecryptHex"
        Me.txtDecryptHex.ReadOnly = True
        Me.txtDecryptHex.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDecryptHex.Size = New System.Drawing.Size(666, 20)
        Me.txtDecryptHex.TabIndex = 43
        Me.txtDecryptHex.TabStop = False
        '
        'cmdGenKeyPrompt
        '
        Me.cmdGenKeyPrompt.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGenKeyPrompt.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGenKeyPrompt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGenKeyPrompt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGenKeyPrompt.Location = New System.Drawing.Point(365, 161)
        Me.cmdGenKeyPrompt.Name = "cmdGenKeyPrompt"
        Me.cmdGenKeyPrompt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGenKeyPrompt.Size = New System.Drawing.Size(202, 31)
        Me.cmdGenKeyPrompt.TabIndex = 41
        Me.cmdGenKeyPrompt.Text = "Generate Key with &User Prompt"
        Me.cmdGenKeyPrompt.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.optPTHex)
        Me.Frame4.Controls.Add(Me.optPTAlpha)
        Me.Frame4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(257, 272)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(166, 41)
        Me.Frame4.TabIndex = 38
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Plain &Text format"
        '
        'optPTHex
        '
        Me.optPTHex.BackColor = System.Drawing.SystemColors.Control
        Me.optPTHex.Cursor = System.Windows.Forms.Cursors.Default
        Me.optPTHex.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPTHex.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optPTHex.Location = New System.Drawing.Point(70, 18)
        Me.optPTHex.Name = "optPTHex"
        Me.optPTHex.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optPTHex.Size = New System.Drawing.Size(103, 15)
        Me.optPTHex.TabIndex = 40
        Me.optPTHex.TabStop = True
        Me.optPTHex.Text = "Hexadecimal"
        Me.optPTHex.UseVisualStyleBackColor = False
        '
        'optPTAlpha
        '
        Me.optPTAlpha.BackColor = System.Drawing.SystemColors.Control
        Me.optPTAlpha.Checked = True
        Me.optPTAlpha.Cursor = System.Windows.Forms.Cursors.Default
        Me.optPTAlpha.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPTAlpha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optPTAlpha.Location = New System.Drawing.Point(10, 14)
        Me.optPTAlpha.Name = "optPTAlpha"
        Me.optPTAlpha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optPTAlpha.Size = New System.Drawing.Size(64, 24)
        Me.optPTAlpha.TabIndex = 39
        Me.optPTAlpha.TabStop = True
        Me.optPTAlpha.Text = "Alpha"
        Me.optPTAlpha.UseVisualStyleBackColor = False
        '
        'txtIVAsString
        '
        Me.txtIVAsString.AcceptsReturn = True
        Me.txtIVAsString.BackColor = System.Drawing.SystemColors.Menu
        Me.txtIVAsString.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIVAsString.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIVAsString.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIVAsString.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIVAsString.Location = New System.Drawing.Point(112, 222)
        Me.txtIVAsString.MaxLength = 0
        Me.txtIVAsString.Name = "txtIVAsString"
        Me.txtIVAsString.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtIVAsString.Size = New System.Drawing.Size(438, 20)
        Me.txtIVAsString.TabIndex = 35
        Me.txtIVAsString.TabStop = False
        '
        'cmdGenKey
        '
        Me.cmdGenKey.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGenKey.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGenKey.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGenKey.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGenKey.Location = New System.Drawing.Point(213, 161)
        Me.cmdGenKey.Name = "cmdGenKey"
        Me.cmdGenKey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGenKey.Size = New System.Drawing.Size(146, 31)
        Me.cmdGenKey.TabIndex = 34
        Me.cmdGenKey.Text = "&Generate Random Key"
        Me.cmdGenKey.UseVisualStyleBackColor = False
        '
        'txtIV
        '
        Me.txtIV.AcceptsReturn = True
        Me.txtIV.BackColor = System.Drawing.SystemColors.Window
        Me.txtIV.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIV.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIV.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIV.Location = New System.Drawing.Point(113, 136)
        Me.txtIV.MaxLength = 0
        Me.txtIV.Name = "txtIV"
        Me.txtIV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtIV.Size = New System.Drawing.Size(437, 20)
        Me.txtIV.TabIndex = 2
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.optPadW3C)
        Me.Frame3.Controls.Add(Me.optPadX923)
        Me.Frame3.Controls.Add(Me.optPad1Zero)
        Me.Frame3.Controls.Add(Me.optNoPad)
        Me.Frame3.Controls.Add(Me.optPad)
        Me.Frame3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(440, 8)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(157, 88)
        Me.Frame3.TabIndex = 31
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Paddin&g"
        '
        'optPadW3C
        '
        Me.optPadW3C.BackColor = System.Drawing.SystemColors.Control
        Me.optPadW3C.Cursor = System.Windows.Forms.Cursors.Default
        Me.optPadW3C.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPadW3C.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optPadW3C.Location = New System.Drawing.Point(87, 58)
        Me.optPadW3C.Name = "optPadW3C"
        Me.optPadW3C.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optPadW3C.Size = New System.Drawing.Size(61, 15)
        Me.optPadW3C.TabIndex = 36
        Me.optPadW3C.TabStop = True
        Me.optPadW3C.Text = "W3C"
        Me.optPadW3C.UseVisualStyleBackColor = False
        '
        'optPadX923
        '
        Me.optPadX923.BackColor = System.Drawing.SystemColors.Control
        Me.optPadX923.Cursor = System.Windows.Forms.Cursors.Default
        Me.optPadX923.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPadX923.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optPadX923.Location = New System.Drawing.Point(12, 58)
        Me.optPadX923.Name = "optPadX923"
        Me.optPadX923.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optPadX923.Size = New System.Drawing.Size(71, 15)
        Me.optPadX923.TabIndex = 35
        Me.optPadX923.TabStop = True
        Me.optPadX923.Text = "AnsiX923"
        Me.optPadX923.UseVisualStyleBackColor = False
        '
        'optPad1Zero
        '
        Me.optPad1Zero.BackColor = System.Drawing.SystemColors.Control
        Me.optPad1Zero.Cursor = System.Windows.Forms.Cursors.Default
        Me.optPad1Zero.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPad1Zero.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optPad1Zero.Location = New System.Drawing.Point(12, 38)
        Me.optPad1Zero.Name = "optPad1Zero"
        Me.optPad1Zero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optPad1Zero.Size = New System.Drawing.Size(115, 15)
        Me.optPad1Zero.TabIndex = 34
        Me.optPad1Zero.TabStop = True
        Me.optPad1Zero.Text = "OneAndZeroes"
        Me.optPad1Zero.UseVisualStyleBackColor = False
        '
        'optNoPad
        '
        Me.optNoPad.BackColor = System.Drawing.SystemColors.Control
        Me.optNoPad.Cursor = System.Windows.Forms.Cursors.Default
        Me.optNoPad.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNoPad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optNoPad.Location = New System.Drawing.Point(87, 18)
        Me.optNoPad.Name = "optNoPad"
        Me.optNoPad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optNoPad.Size = New System.Drawing.Size(61, 15)
        Me.optNoPad.TabIndex = 33
        Me.optNoPad.TabStop = True
        Me.optNoPad.Text = "None"
        Me.optNoPad.UseVisualStyleBackColor = False
        '
        'optPad
        '
        Me.optPad.BackColor = System.Drawing.SystemColors.Control
        Me.optPad.Checked = True
        Me.optPad.Cursor = System.Windows.Forms.Cursors.Default
        Me.optPad.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optPad.Location = New System.Drawing.Point(12, 18)
        Me.optPad.Name = "optPad"
        Me.optPad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optPad.Size = New System.Drawing.Size(71, 15)
        Me.optPad.TabIndex = 32
        Me.optPad.TabStop = True
        Me.optPad.Text = "PKCS5"
        Me.optPad.UseVisualStyleBackColor = False
        '
        'grpMode
        '
        Me.grpMode.BackColor = System.Drawing.SystemColors.Control
        Me.grpMode.Controls.Add(Me.optModeOFB)
        Me.grpMode.Controls.Add(Me.optModeCFB)
        Me.grpMode.Controls.Add(Me.optModeCTR)
        Me.grpMode.Controls.Add(Me.optModeCBC)
        Me.grpMode.Controls.Add(Me.optModeECB)
        Me.grpMode.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpMode.Location = New System.Drawing.Point(297, 8)
        Me.grpMode.Name = "grpMode"
        Me.grpMode.Padding = New System.Windows.Forms.Padding(0)
        Me.grpMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpMode.Size = New System.Drawing.Size(126, 88)
        Me.grpMode.TabIndex = 28
        Me.grpMode.TabStop = False
        Me.grpMode.Text = "&Mode"
        '
        'optModeOFB
        '
        Me.optModeOFB.BackColor = System.Drawing.SystemColors.Control
        Me.optModeOFB.Cursor = System.Windows.Forms.Cursors.Default
        Me.optModeOFB.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optModeOFB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optModeOFB.Location = New System.Drawing.Point(59, 58)
        Me.optModeOFB.Name = "optModeOFB"
        Me.optModeOFB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optModeOFB.Size = New System.Drawing.Size(54, 15)
        Me.optModeOFB.TabIndex = 55
        Me.optModeOFB.TabStop = True
        Me.optModeOFB.Text = "OFB"
        Me.optModeOFB.UseVisualStyleBackColor = False
        '
        'optModeCTR
        '
        Me.optModeCTR.BackColor = System.Drawing.SystemColors.Control
        Me.optModeCTR.Cursor = System.Windows.Forms.Cursors.Default
        Me.optModeCTR.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optModeCTR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optModeCTR.Location = New System.Drawing.Point(8, 58)
        Me.optModeCTR.Name = "optModeCTR"
        Me.optModeCTR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optModeCTR.Size = New System.Drawing.Size(54, 15)
        Me.optModeCTR.TabIndex = 53
        Me.optModeCTR.TabStop = True
        Me.optModeCTR.Text = "CTR"
        Me.optModeCTR.UseVisualStyleBackColor = False
        '
        'optModeCBC
        '
        Me.optModeCBC.BackColor = System.Drawing.SystemColors.Control
        Me.optModeCBC.Cursor = System.Windows.Forms.Cursors.Default
        Me.optModeCBC.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optModeCBC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optModeCBC.Location = New System.Drawing.Point(8, 38)
        Me.optModeCBC.Name = "optModeCBC"
        Me.optModeCBC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optModeCBC.Size = New System.Drawing.Size(54, 15)
        Me.optModeCBC.TabIndex = 30
        Me.optModeCBC.TabStop = True
        Me.optModeCBC.Text = "CBC"
        Me.optModeCBC.UseVisualStyleBackColor = False
        '
        'optModeECB
        '
        Me.optModeECB.BackColor = System.Drawing.SystemColors.Control
        Me.optModeECB.Checked = True
        Me.optModeECB.Cursor = System.Windows.Forms.Cursors.Default
        Me.optModeECB.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optModeECB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optModeECB.Location = New System.Drawing.Point(8, 18)
        Me.optModeECB.Name = "optModeECB"
        Me.optModeECB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optModeECB.Size = New System.Drawing.Size(54, 15)
        Me.optModeECB.TabIndex = 29
        Me.optModeECB.TabStop = True
        Me.optModeECB.Text = "ECB"
        Me.optModeECB.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.optAES256)
        Me.Frame1.Controls.Add(Me.optAES192)
        Me.Frame1.Controls.Add(Me.optAES128)
        Me.Frame1.Controls.Add(Me.optBLF)
        Me.Frame1.Controls.Add(Me.optTDEA)
        Me.Frame1.Controls.Add(Me.optDES)
        Me.Frame1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(112, 7)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(168, 89)
        Me.Frame1.TabIndex = 22
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "&Algorithm"
        '
        'optAES256
        '
        Me.optAES256.BackColor = System.Drawing.SystemColors.Control
        Me.optAES256.Cursor = System.Windows.Forms.Cursors.Default
        Me.optAES256.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAES256.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optAES256.Location = New System.Drawing.Point(9, 58)
        Me.optAES256.Name = "optAES256"
        Me.optAES256.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optAES256.Size = New System.Drawing.Size(73, 15)
        Me.optAES256.TabIndex = 28
        Me.optAES256.Text = "AES-256"
        Me.optAES256.UseVisualStyleBackColor = False
        '
        'optAES192
        '
        Me.optAES192.BackColor = System.Drawing.SystemColors.Control
        Me.optAES192.Cursor = System.Windows.Forms.Cursors.Default
        Me.optAES192.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAES192.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optAES192.Location = New System.Drawing.Point(9, 38)
        Me.optAES192.Name = "optAES192"
        Me.optAES192.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optAES192.Size = New System.Drawing.Size(75, 15)
        Me.optAES192.TabIndex = 27
        Me.optAES192.Text = "AES-192"
        Me.optAES192.UseVisualStyleBackColor = False
        '
        'optAES128
        '
        Me.optAES128.BackColor = System.Drawing.SystemColors.Control
        Me.optAES128.Checked = True
        Me.optAES128.Cursor = System.Windows.Forms.Cursors.Default
        Me.optAES128.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAES128.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optAES128.Location = New System.Drawing.Point(9, 18)
        Me.optAES128.Name = "optAES128"
        Me.optAES128.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optAES128.Size = New System.Drawing.Size(70, 15)
        Me.optAES128.TabIndex = 26
        Me.optAES128.TabStop = True
        Me.optAES128.Text = "AES-128"
        Me.optAES128.UseVisualStyleBackColor = False
        '
        'optBLF
        '
        Me.optBLF.BackColor = System.Drawing.SystemColors.Control
        Me.optBLF.Cursor = System.Windows.Forms.Cursors.Default
        Me.optBLF.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBLF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optBLF.Location = New System.Drawing.Point(85, 58)
        Me.optBLF.Name = "optBLF"
        Me.optBLF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optBLF.Size = New System.Drawing.Size(76, 15)
        Me.optBLF.TabIndex = 31
        Me.optBLF.Text = "Blowfish"
        Me.optBLF.UseVisualStyleBackColor = False
        '
        'optTDEA
        '
        Me.optTDEA.BackColor = System.Drawing.SystemColors.Control
        Me.optTDEA.Cursor = System.Windows.Forms.Cursors.Default
        Me.optTDEA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTDEA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTDEA.Location = New System.Drawing.Point(85, 18)
        Me.optTDEA.Name = "optTDEA"
        Me.optTDEA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optTDEA.Size = New System.Drawing.Size(76, 15)
        Me.optTDEA.TabIndex = 29
        Me.optTDEA.Text = "TDEA"
        Me.optTDEA.UseVisualStyleBackColor = False
        '
        'optDES
        '
        Me.optDES.BackColor = System.Drawing.SystemColors.Control
        Me.optDES.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDES.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDES.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDES.Location = New System.Drawing.Point(85, 38)
        Me.optDES.Name = "optDES"
        Me.optDES.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optDES.Size = New System.Drawing.Size(66, 15)
        Me.optDES.TabIndex = 30
        Me.optDES.Text = "DES"
        Me.optDES.UseVisualStyleBackColor = False
        '
        'txtCipher64
        '
        Me.txtCipher64.AcceptsReturn = True
        Me.txtCipher64.BackColor = System.Drawing.SystemColors.Menu
        Me.txtCipher64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCipher64.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCipher64.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCipher64.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCipher64.Location = New System.Drawing.Point(112, 388)
        Me.txtCipher64.MaxLength = 0
        Me.txtCipher64.Name = "txtCipher64"
        Me.txtCipher64.ReadOnly = True
        Me.txtCipher64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCipher64.Size = New System.Drawing.Size(666, 20)
        Me.txtCipher64.TabIndex = 20
        '
        'grpKeyForm
        '
        Me.grpKeyForm.BackColor = System.Drawing.SystemColors.Control
        Me.grpKeyForm.Controls.Add(Me.optAlphaKey)
        Me.grpKeyForm.Controls.Add(Me.optHexKey)
        Me.grpKeyForm.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpKeyForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpKeyForm.Location = New System.Drawing.Point(573, 102)
        Me.grpKeyForm.Name = "grpKeyForm"
        Me.grpKeyForm.Padding = New System.Windows.Forms.Padding(0)
        Me.grpKeyForm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpKeyForm.Size = New System.Drawing.Size(126, 40)
        Me.grpKeyForm.TabIndex = 17
        Me.grpKeyForm.TabStop = False
        Me.grpKeyForm.Text = "Key &Format:"
        '
        'optAlphaKey
        '
        Me.optAlphaKey.BackColor = System.Drawing.SystemColors.Control
        Me.optAlphaKey.Cursor = System.Windows.Forms.Cursors.Default
        Me.optAlphaKey.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAlphaKey.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optAlphaKey.Location = New System.Drawing.Point(58, 16)
        Me.optAlphaKey.Name = "optAlphaKey"
        Me.optAlphaKey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optAlphaKey.Size = New System.Drawing.Size(56, 16)
        Me.optAlphaKey.TabIndex = 19
        Me.optAlphaKey.TabStop = True
        Me.optAlphaKey.Text = "Alpha"
        Me.optAlphaKey.UseVisualStyleBackColor = False
        '
        'optHexKey
        '
        Me.optHexKey.BackColor = System.Drawing.SystemColors.Control
        Me.optHexKey.Checked = True
        Me.optHexKey.Cursor = System.Windows.Forms.Cursors.Default
        Me.optHexKey.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optHexKey.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optHexKey.Location = New System.Drawing.Point(10, 16)
        Me.optHexKey.Name = "optHexKey"
        Me.optHexKey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optHexKey.Size = New System.Drawing.Size(52, 16)
        Me.optHexKey.TabIndex = 18
        Me.optHexKey.TabStop = True
        Me.optHexKey.Text = "Hex"
        Me.optHexKey.UseVisualStyleBackColor = False
        '
        'txtCipherHex
        '
        Me.txtCipherHex.AcceptsReturn = True
        Me.txtCipherHex.BackColor = System.Drawing.SystemColors.Window
        Me.txtCipherHex.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCipherHex.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCipherHex.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCipherHex.Location = New System.Drawing.Point(112, 341)
        Me.txtCipherHex.MaxLength = 0
        Me.txtCipherHex.Name = "txtCipherHex"
        Me.txtCipherHex.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCipherHex.Size = New System.Drawing.Size(666, 20)
        Me.txtCipherHex.TabIndex = 16
        '
        'txtCipher
        '
        Me.txtCipher.AcceptsReturn = True
        Me.txtCipher.BackColor = System.Drawing.SystemColors.Menu
        Me.txtCipher.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCipher.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCipher.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCipher.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCipher.Location = New System.Drawing.Point(112, 365)
        Me.txtCipher.MaxLength = 0
        Me.txtCipher.Name = "txtCipher"
        Me.txtCipher.ReadOnly = True
        Me.txtCipher.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCipher.Size = New System.Drawing.Size(200, 20)
        Me.txtCipher.TabIndex = 7
        Me.txtCipher.TabStop = False
        '
        'cmdDecrypt
        '
        Me.cmdDecrypt.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDecrypt.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDecrypt.Enabled = False
        Me.cmdDecrypt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDecrypt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDecrypt.Location = New System.Drawing.Point(112, 414)
        Me.cmdDecrypt.Name = "cmdDecrypt"
        Me.cmdDecrypt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDecrypt.Size = New System.Drawing.Size(130, 39)
        Me.cmdDecrypt.TabIndex = 12
        Me.cmdDecrypt.Text = "&Decrypt cipher text"
        Me.cmdDecrypt.UseVisualStyleBackColor = False
        '
        'txtKeyAsString
        '
        Me.txtKeyAsString.AcceptsReturn = True
        Me.txtKeyAsString.BackColor = System.Drawing.SystemColors.Menu
        Me.txtKeyAsString.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKeyAsString.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKeyAsString.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKeyAsString.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKeyAsString.Location = New System.Drawing.Point(112, 198)
        Me.txtKeyAsString.MaxLength = 0
        Me.txtKeyAsString.Name = "txtKeyAsString"
        Me.txtKeyAsString.ReadOnly = True
        Me.txtKeyAsString.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKeyAsString.Size = New System.Drawing.Size(438, 20)
        Me.txtKeyAsString.TabIndex = 10
        Me.txtKeyAsString.TabStop = False
        '
        'cmdSetKey
        '
        Me.cmdSetKey.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetKey.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetKey.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSetKey.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetKey.Location = New System.Drawing.Point(112, 161)
        Me.cmdSetKey.Name = "cmdSetKey"
        Me.cmdSetKey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetKey.Size = New System.Drawing.Size(95, 31)
        Me.cmdSetKey.TabIndex = 3
        Me.cmdSetKey.Text = "&Set Active Key"
        Me.cmdSetKey.UseVisualStyleBackColor = False
        '
        'cmdEncrypt
        '
        Me.cmdEncrypt.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEncrypt.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEncrypt.Enabled = False
        Me.cmdEncrypt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEncrypt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEncrypt.Location = New System.Drawing.Point(112, 272)
        Me.cmdEncrypt.Name = "cmdEncrypt"
        Me.cmdEncrypt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEncrypt.Size = New System.Drawing.Size(122, 41)
        Me.cmdEncrypt.TabIndex = 5
        Me.cmdEncrypt.Text = "&Encrypt plain text"
        Me.cmdEncrypt.UseVisualStyleBackColor = False
        '
        'txtKey
        '
        Me.txtKey.AcceptsReturn = True
        Me.txtKey.BackColor = System.Drawing.SystemColors.Window
        Me.txtKey.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKey.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKey.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKey.Location = New System.Drawing.Point(112, 111)
        Me.txtKey.MaxLength = 0
        Me.txtKey.Name = "txtKey"
        Me.txtKey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKey.Size = New System.Drawing.Size(438, 20)
        Me.txtKey.TabIndex = 1
        '
        'txtPlain
        '
        Me.txtPlain.AcceptsReturn = True
        Me.txtPlain.BackColor = System.Drawing.SystemColors.Window
        Me.txtPlain.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPlain.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlain.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPlain.Location = New System.Drawing.Point(112, 246)
        Me.txtPlain.MaxLength = 0
        Me.txtPlain.Name = "txtPlain"
        Me.txtPlain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPlain.Size = New System.Drawing.Size(666, 20)
        Me.txtPlain.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(12, 459)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(94, 16)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "Output block:"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(324, 367)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(372, 18)
        Me.Label13.TabIndex = 48
        Me.Label13.Text = "(We only show the raw ciphertext to emphasise how useless it is!)"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(12, 319)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(82, 18)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "Input block:"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(12, 507)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(56, 18)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "(In hex):"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(12, 224)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(61, 18)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Active IV:"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(12, 139)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(65, 15)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "I&V (hex):"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(12, 390)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(69, 16)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "CT (base64):"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(139, 537)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(522, 14)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Copyright (C) 2001-16 Northwind Labs <www.northwind-labs.example><www.cry" & _
            "ptosys.net>"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1.Location = New System.Drawing.Point(12, 344)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(94, 17)
        Me._Label2_1.TabIndex = 14
        Me._Label2_1.Text = "&Ciphertext (hex):"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(12, 483)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(91, 18)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Deciphered:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(12, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(75, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Active key:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(12, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(65, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Enter &Key:"
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_0.Location = New System.Drawing.Point(12, 367)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(69, 19)
        Me._Label2_0.TabIndex = 6
        Me._Label2_0.Text = "CT (raw):"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 249)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(65, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "&Plain text:"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(12, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(94, 40)
        Me.Label15.TabIndex = 55
        Me.Label15.Text = "Select algorithm mode padding:"
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdHelp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Location = New System.Drawing.Point(689, 51)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(89, 33)
        Me.cmdHelp.TabIndex = 56
        Me.cmdHelp.Text = "Help"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.SystemColors.Control
        Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVersion.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Gray
        Me.lblVersion.Location = New System.Drawing.Point(441, 285)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVersion.Size = New System.Drawing.Size(337, 14)
        Me.lblVersion.TabIndex = 57
        Me.lblVersion.Text = "Core DLL:"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmCryptoSys
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.txtOutputBlock)
        Me.Controls.Add(Me.cmdGenIV)
        Me.Controls.Add(Me.txtDecrypt)
        Me.Controls.Add(Me.txtInputBlock)
        Me.Controls.Add(Me.txtDecryptHex)
        Me.Controls.Add(Me.cmdGenKeyPrompt)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.txtIVAsString)
        Me.Controls.Add(Me.cmdGenKey)
        Me.Controls.Add(Me.txtIV)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.grpMode)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.txtCipher64)
        Me.Controls.Add(Me.grpKeyForm)
        Me.Controls.Add(Me.txtCipherHex)
        Me.Controls.Add(Me.txtCipher)
        Me.Controls.Add(Me.cmdDecrypt)
        Me.Controls.Add(Me.txtKeyAsString)
        Me.Controls.Add(Me.cmdSetKey)
        Me.Controls.Add(Me.cmdEncrypt)
        Me.Controls.Add(Me.txtKey)
        Me.Controls.Add(Me.txtPlain)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me._Label2_1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me._Label2_0)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "frmCryptoSys"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CryptoSys API Testbed Demo Version 5"
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.grpMode.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.grpKeyForm.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Public WithEvents optPad1Zero As System.Windows.Forms.RadioButton
    Public WithEvents optModeOFB As System.Windows.Forms.RadioButton
    Public WithEvents optModeCFB As System.Windows.Forms.RadioButton
    Public WithEvents optPadW3C As System.Windows.Forms.RadioButton
    Public WithEvents optPadX923 As System.Windows.Forms.RadioButton
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents lblVersion As System.Windows.Forms.Label
#End Region 
End Class
