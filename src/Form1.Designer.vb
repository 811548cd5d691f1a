<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.dgvMain = New System.Windows.Forms.DataGridView()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl4Email = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblLeft = New System.Windows.Forms.Label()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.cmdEmail = New System.Windows.Forms.Button()
        Me.optAll = New System.Windows.Forms.RadioButton()
        Me.optNetwork = New System.Windows.Forms.RadioButton()
        Me.optVideoControl = New System.Windows.Forms.RadioButton()
        Me.optSoundDrive = New System.Windows.Forms.RadioButton()
        Me.optProcessor = New System.Windows.Forms.RadioButton()
        Me.optOperatingSystem = New System.Windows.Forms.RadioButton()
        Me.optComputerSystem = New System.Windows.Forms.RadioButton()
        Me.cmdGet = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.optOnboard = New System.Windows.Forms.RadioButton()
        Me.optPrinters = New System.Windows.Forms.RadioButton()
        CType(Me.dgvMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvMain
        '
        Me.dgvMain.AllowUserToAddRows = False
        Me.dgvMain.AllowUserToDeleteRows = False
        Me.dgvMain.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.dgvMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column3, Me.Column1, Me.Column2})
        Me.dgvMain.Location = New System.Drawing.Point(5, 135)
        Me.dgvMain.Name = "dgvMain"
        Me.dgvMain.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvMain.RowHeadersVisible = False
        Me.dgvMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMain.Size = New System.Drawing.Size(1100, 534)
        Me.dgvMain.TabIndex = 265
        '
        'Column3
        '
        Me.Column3.HeaderText = ""
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 210
        '
        'Column1
        '
        Me.Column1.HeaderText = "Object"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 250
        '
        'Column2
        '
        Me.Column2.HeaderText = "Information"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 600
        '
        'lbl4Email
        '
        Me.lbl4Email.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbl4Email.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl4Email.Location = New System.Drawing.Point(660, 405)
        Me.lbl4Email.Name = "lbl4Email"
        Me.lbl4Email.Size = New System.Drawing.Size(202, 33)
        Me.lbl4Email.TabIndex = 263
        Me.lbl4Email.Text = "lbl4Email"
        Me.lbl4Email.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(5, 127)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(1100, 2)
        Me.Label10.TabIndex = 262
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(794, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 73)
        Me.Label9.TabIndex = 261
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(731, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 73)
        Me.Label8.TabIndex = 260
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(414, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 73)
        Me.Label7.TabIndex = 259
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(566, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 73)
        Me.Label6.TabIndex = 258
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(257, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 73)
        Me.Label5.TabIndex = 257
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(99, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 73)
        Me.Label3.TabIndex = 256
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Green
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label4.Location = New System.Drawing.Point(2, 672)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(1111, 2)
        Me.Label4.TabIndex = 248
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Green
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Location = New System.Drawing.Point(1113, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(2, 637)
        Me.Label2.TabIndex = 247
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Green
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(0, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(2, 637)
        Me.Label1.TabIndex = 246
        '
        'lblLeft
        '
        Me.lblLeft.AutoSize = True
        Me.lblLeft.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblLeft.Location = New System.Drawing.Point(149, 340)
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.Size = New System.Drawing.Size(45, 14)
        Me.lblLeft.TabIndex = 245
        Me.lblLeft.Text = "lblLeft"
        Me.lblLeft.Visible = False
        '
        'lblResult
        '
        Me.lblResult.AutoSize = True
        Me.lblResult.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblResult.Location = New System.Drawing.Point(304, 341)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(64, 14)
        Me.lblResult.TabIndex = 244
        Me.lblResult.Text = "lblResult"
        Me.lblResult.Visible = False
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Green
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(1115, 37)
        Me.lblTitle.TabIndex = 241
        Me.lblTitle.Text = "         Fabrikam Support"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdEmail
        '
        Me.cmdEmail.BackColor = System.Drawing.Color.Green
        Me.cmdEmail.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.cmdEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEmail.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.cmdEmail.ForeColor = System.Drawing.Color.Yellow
        Me.cmdEmail.Image = My.Resources.Resources.mail2
        Me.cmdEmail.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdEmail.Location = New System.Drawing.Point(1028, 40)
        Me.cmdEmail.Name = "cmdEmail"
        Me.cmdEmail.Size = New System.Drawing.Size(81, 82)
        Me.cmdEmail.TabIndex = 264
        Me.cmdEmail.Text = "Email"
        Me.cmdEmail.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdEmail.UseVisualStyleBackColor = False
        '
        'optAll
        '
        Me.optAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.optAll.Checked = True
        Me.optAll.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.optAll.ForeColor = System.Drawing.Color.Black
        Me.optAll.Image = My.Resources.Resources.checked_option
        Me.optAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optAll.Location = New System.Drawing.Point(105, 50)
        Me.optAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(72, 39)
        Me.optAll.TabIndex = 255
        Me.optAll.TabStop = True
        Me.optAll.Text = "All"
        Me.optAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optAll.UseVisualStyleBackColor = False
        '
        'optNetwork
        '
        Me.optNetwork.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.optNetwork.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.optNetwork.ForeColor = System.Drawing.Color.Black
        Me.optNetwork.Image = CType(resources.GetObject("optNetwork.Image"), System.Drawing.Image)
        Me.optNetwork.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optNetwork.Location = New System.Drawing.Point(569, 50)
        Me.optNetwork.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optNetwork.Name = "optNetwork"
        Me.optNetwork.Size = New System.Drawing.Size(105, 39)
        Me.optNetwork.TabIndex = 254
        Me.optNetwork.Text = "Network"
        Me.optNetwork.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optNetwork.UseVisualStyleBackColor = False
        '
        'optVideoControl
        '
        Me.optVideoControl.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.optVideoControl.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.optVideoControl.ForeColor = System.Drawing.Color.Black
        Me.optVideoControl.Image = CType(resources.GetObject("optVideoControl.Image"), System.Drawing.Image)
        Me.optVideoControl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optVideoControl.Location = New System.Drawing.Point(417, 50)
        Me.optVideoControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optVideoControl.Name = "optVideoControl"
        Me.optVideoControl.Size = New System.Drawing.Size(133, 39)
        Me.optVideoControl.TabIndex = 253
        Me.optVideoControl.Text = "Video control"
        Me.optVideoControl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optVideoControl.UseVisualStyleBackColor = False
        '
        'optSoundDrive
        '
        Me.optSoundDrive.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.optSoundDrive.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.optSoundDrive.ForeColor = System.Drawing.Color.Black
        Me.optSoundDrive.Image = CType(resources.GetObject("optSoundDrive.Image"), System.Drawing.Image)
        Me.optSoundDrive.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optSoundDrive.Location = New System.Drawing.Point(417, 88)
        Me.optSoundDrive.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optSoundDrive.Name = "optSoundDrive"
        Me.optSoundDrive.Size = New System.Drawing.Size(121, 39)
        Me.optSoundDrive.TabIndex = 252
        Me.optSoundDrive.Text = "Sound drive"
        Me.optSoundDrive.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optSoundDrive.UseVisualStyleBackColor = False
        '
        'optProcessor
        '
        Me.optProcessor.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.optProcessor.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.optProcessor.ForeColor = System.Drawing.Color.Black
        Me.optProcessor.Image = CType(resources.GetObject("optProcessor.Image"), System.Drawing.Image)
        Me.optProcessor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optProcessor.Location = New System.Drawing.Point(263, 50)
        Me.optProcessor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optProcessor.Name = "optProcessor"
        Me.optProcessor.Size = New System.Drawing.Size(109, 39)
        Me.optProcessor.TabIndex = 251
        Me.optProcessor.Text = "Processor"
        Me.optProcessor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optProcessor.UseVisualStyleBackColor = False
        '
        'optOperatingSystem
        '
        Me.optOperatingSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.optOperatingSystem.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.optOperatingSystem.ForeColor = System.Drawing.Color.Black
        Me.optOperatingSystem.Image = CType(resources.GetObject("optOperatingSystem.Image"), System.Drawing.Image)
        Me.optOperatingSystem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optOperatingSystem.Location = New System.Drawing.Point(105, 88)
        Me.optOperatingSystem.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optOperatingSystem.Name = "optOperatingSystem"
        Me.optOperatingSystem.Size = New System.Drawing.Size(154, 39)
        Me.optOperatingSystem.TabIndex = 250
        Me.optOperatingSystem.Text = "Operation System"
        Me.optOperatingSystem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optOperatingSystem.UseVisualStyleBackColor = False
        '
        'optComputerSystem
        '
        Me.optComputerSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.optComputerSystem.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.optComputerSystem.ForeColor = System.Drawing.Color.Black
        Me.optComputerSystem.Image = CType(resources.GetObject("optComputerSystem.Image"), System.Drawing.Image)
        Me.optComputerSystem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optComputerSystem.Location = New System.Drawing.Point(263, 88)
        Me.optComputerSystem.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optComputerSystem.Name = "optComputerSystem"
        Me.optComputerSystem.Size = New System.Drawing.Size(151, 39)
        Me.optComputerSystem.TabIndex = 249
        Me.optComputerSystem.Text = "Computer system"
        Me.optComputerSystem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optComputerSystem.UseVisualStyleBackColor = False
        '
        'cmdGet
        '
        Me.cmdGet.BackColor = System.Drawing.Color.Green
        Me.cmdGet.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.cmdGet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGet.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.cmdGet.ForeColor = System.Drawing.Color.Yellow
        Me.cmdGet.Image = My.Resources.Resources.info_48
        Me.cmdGet.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdGet.Location = New System.Drawing.Point(940, 40)
        Me.cmdGet.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdGet.Name = "cmdGet"
        Me.cmdGet.Size = New System.Drawing.Size(81, 82)
        Me.cmdGet.TabIndex = 240
        Me.cmdGet.Text = "Get info"
        Me.cmdGet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdGet.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.DarkRed
        Me.cmdExit.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.Color.White
        Me.cmdExit.Image = My.Resources.Resources.Media_Start
        Me.cmdExit.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdExit.Location = New System.Drawing.Point(12, 40)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(81, 82)
        Me.cmdExit.TabIndex = 243
        Me.cmdExit.Text = "Afsluiten"
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.logo
        Me.PictureBox1.Location = New System.Drawing.Point(7, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 242
        Me.PictureBox1.TabStop = False
        '
        'optOnboard
        '
        Me.optOnboard.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.optOnboard.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.optOnboard.ForeColor = System.Drawing.Color.Black
        Me.optOnboard.Image = CType(resources.GetObject("optOnboard.Image"), System.Drawing.Image)
        Me.optOnboard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optOnboard.Location = New System.Drawing.Point(569, 88)
        Me.optOnboard.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optOnboard.Name = "optOnboard"
        Me.optOnboard.Size = New System.Drawing.Size(154, 39)
        Me.optOnboard.TabIndex = 266
        Me.optOnboard.Text = "Onboard Devices"
        Me.optOnboard.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optOnboard.UseVisualStyleBackColor = False
        '
        'optPrinters
        '
        Me.optPrinters.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.optPrinters.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.optPrinters.ForeColor = System.Drawing.Color.Black
        Me.optPrinters.Image = CType(resources.GetObject("optPrinters.Image"), System.Drawing.Image)
        Me.optPrinters.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optPrinters.Location = New System.Drawing.Point(734, 50)
        Me.optPrinters.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optPrinters.Name = "optPrinters"
        Me.optPrinters.Size = New System.Drawing.Size(105, 39)
        Me.optPrinters.TabIndex = 267
        Me.optPrinters.Text = "Printers"
        Me.optPrinters.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optPrinters.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1115, 674)
        Me.Controls.Add(Me.cmdGet)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.optPrinters)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.optOnboard)
        Me.Controls.Add(Me.optVideoControl)
        Me.Controls.Add(Me.lblLeft)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.lbl4Email)
        Me.Controls.Add(Me.dgvMain)
        Me.Controls.Add(Me.cmdEmail)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.optAll)
        Me.Controls.Add(Me.optNetwork)
        Me.Controls.Add(Me.optSoundDrive)
        Me.Controls.Add(Me.optProcessor)
        Me.Controls.Add(Me.optOperatingSystem)
        Me.Controls.Add(Me.optComputerSystem)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblTitle)
        Me.Font = New System.Drawing.Font("Verdana", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.dgvMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvMain As System.Windows.Forms.DataGridView
    Friend WithEvents cmdEmail As System.Windows.Forms.Button
    Friend WithEvents lbl4Email As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents optAll As System.Windows.Forms.RadioButton
    Friend WithEvents optNetwork As System.Windows.Forms.RadioButton
    Friend WithEvents optVideoControl As System.Windows.Forms.RadioButton
    Friend WithEvents optSoundDrive As System.Windows.Forms.RadioButton
    Friend WithEvents optProcessor As System.Windows.Forms.RadioButton
    Friend WithEvents optOperatingSystem As System.Windows.Forms.RadioButton
    Friend WithEvents optComputerSystem As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdGet As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents lblLeft As System.Windows.Forms.Label
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents optOnboard As System.Windows.Forms.RadioButton
    Friend WithEvents optPrinters As System.Windows.Forms.RadioButton


End Class
