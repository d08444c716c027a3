<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSC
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MSC))
        Me.FileSizeCTB = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.MSCButton = New System.Windows.Forms.Button()
        Me.DataRateTB = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DMSCButton = New System.Windows.Forms.Button()
        Me.DataRateCB = New System.Windows.Forms.ComboBox()
        Me.SizeConverter = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.FSCResultTB = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DurationtoMediaSize = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.FSCResultsTB = New System.Windows.Forms.TextBox()
        Me.UnitCB = New System.Windows.Forms.ComboBox()
        Me.DurationTB = New System.Windows.Forms.MaskedTextBox()
        Me.MediaSizetoDuration = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FilesizeTB = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataRateCB2 = New System.Windows.Forms.ComboBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.MSDCButton = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DataRate = New System.Windows.Forms.GroupBox()
        Me.FS2DRTextBox = New System.Windows.Forms.TextBox()
        Me.Duration2DRMTB = New System.Windows.Forms.MaskedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DRTB = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.D2DRCB = New System.Windows.Forms.ComboBox()
        Me.DRCButton = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.NotationTCB = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.AboutMSCalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSCalculatorHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.SizeConverter.SuspendLayout()
        Me.DurationtoMediaSize.SuspendLayout()
        Me.MediaSizetoDuration.SuspendLayout()
        Me.DataRate.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FileSizeCTB
        '
        Me.FileSizeCTB.Location = New System.Drawing.Point(9, 36)
        Me.FileSizeCTB.Name = "FileSizeCTB"
        Me.FileSizeCTB.Size = New System.Drawing.Size(111, 20)
        Me.FileSizeCTB.TabIndex = 0
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"bits > kbits", "bits > Mbits", "bits > Bytes", "bits > kBytes", "bits > MBytes", "Bytes > bits", "Bytes > kbits", "Bytes > Mbits", "Bytes > kBytes", "Bytes > MBytes", "kbits > bits", "kbits > Mbits", "kbits > Bytes", "kbits > kBytes", "kbits > MBytes", "kBytes > bits", "kBytes > kbits", "kBytes > Mbits", "kBytes > Bytes", "kBytes > MBytes", "Mbits > bits", "Mbits > kbits", "Mbits > Bytes", "Mbits > kBytes", "Mbits > MBytes", "MBytes > bits", "MBytes > kbits", "MBytes > Mbits", "MBytes > Bytes", "MBytes > kBytes"})
        Me.ComboBox1.Location = New System.Drawing.Point(129, 36)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(117, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'MSCButton
        '
        Me.MSCButton.Location = New System.Drawing.Point(249, 34)
        Me.MSCButton.Name = "MSCButton"
        Me.MSCButton.Size = New System.Drawing.Size(75, 23)
        Me.MSCButton.TabIndex = 2
        Me.MSCButton.Text = "Convert"
        Me.MSCButton.UseVisualStyleBackColor = True
        '
        'DataRateTB
        '
        Me.DataRateTB.Location = New System.Drawing.Point(129, 36)
        Me.DataRateTB.Name = "DataRateTB"
        Me.DataRateTB.Size = New System.Drawing.Size(53, 20)
        Me.DataRateTB.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Duration (HH:MM:SS)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(126, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Data Rate"
        '
        'DMSCButton
        '
        Me.DMSCButton.Location = New System.Drawing.Point(271, 34)
        Me.DMSCButton.Name = "DMSCButton"
        Me.DMSCButton.Size = New System.Drawing.Size(75, 23)
        Me.DMSCButton.TabIndex = 8
        Me.DMSCButton.Text = "Calculate"
        Me.DMSCButton.UseVisualStyleBackColor = True
        '
        'DataRateCB
        '
        Me.DataRateCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DataRateCB.FormattingEnabled = True
        Me.DataRateCB.Items.AddRange(New Object() {"bits/sec", "Bytes/sec", "kbits/sec", "kBytes/sec", "Mbits/sec", "MBytes/sec"})
        Me.DataRateCB.Location = New System.Drawing.Point(195, 36)
        Me.DataRateCB.Name = "DataRateCB"
        Me.DataRateCB.Size = New System.Drawing.Size(70, 21)
        Me.DataRateCB.TabIndex = 9
        '
        'SizeConverter
        '
        Me.SizeConverter.Controls.Add(Me.Label18)
        Me.SizeConverter.Controls.Add(Me.Label16)
        Me.SizeConverter.Controls.Add(Me.Label10)
        Me.SizeConverter.Controls.Add(Me.FSCResultTB)
        Me.SizeConverter.Controls.Add(Me.Label11)
        Me.SizeConverter.Controls.Add(Me.FileSizeCTB)
        Me.SizeConverter.Controls.Add(Me.ComboBox1)
        Me.SizeConverter.Controls.Add(Me.MSCButton)
        Me.SizeConverter.Location = New System.Drawing.Point(12, 65)
        Me.SizeConverter.Name = "SizeConverter"
        Me.SizeConverter.Size = New System.Drawing.Size(559, 72)
        Me.SizeConverter.TabIndex = 10
        Me.SizeConverter.TabStop = False
        Me.SizeConverter.Text = "Media Size Converter"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(493, 39)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 13)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "MegaBytes"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(327, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 13)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Result:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(123, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Units"
        '
        'FSCResultTB
        '
        Me.FSCResultTB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FSCResultTB.Location = New System.Drawing.Point(330, 37)
        Me.FSCResultTB.Name = "FSCResultTB"
        Me.FSCResultTB.ReadOnly = True
        Me.FSCResultTB.Size = New System.Drawing.Size(160, 20)
        Me.FSCResultTB.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Media Size:"
        '
        'DurationtoMediaSize
        '
        Me.DurationtoMediaSize.Controls.Add(Me.Label8)
        Me.DurationtoMediaSize.Controls.Add(Me.Label7)
        Me.DurationtoMediaSize.Controls.Add(Me.Label6)
        Me.DurationtoMediaSize.Controls.Add(Me.FSCResultsTB)
        Me.DurationtoMediaSize.Controls.Add(Me.UnitCB)
        Me.DurationtoMediaSize.Controls.Add(Me.DurationTB)
        Me.DurationtoMediaSize.Controls.Add(Me.Label1)
        Me.DurationtoMediaSize.Controls.Add(Me.DataRateCB)
        Me.DurationtoMediaSize.Controls.Add(Me.DataRateTB)
        Me.DurationtoMediaSize.Controls.Add(Me.DMSCButton)
        Me.DurationtoMediaSize.Controls.Add(Me.Label2)
        Me.DurationtoMediaSize.Location = New System.Drawing.Point(12, 65)
        Me.DurationtoMediaSize.Name = "DurationtoMediaSize"
        Me.DurationtoMediaSize.Size = New System.Drawing.Size(559, 72)
        Me.DurationtoMediaSize.TabIndex = 11
        Me.DurationtoMediaSize.TabStop = False
        Me.DurationtoMediaSize.Text = "Duration to Media Size Calculator"
        Me.DurationtoMediaSize.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(475, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Units"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(351, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Approx. Media Size:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(192, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Units"
        '
        'FSCResultsTB
        '
        Me.FSCResultsTB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FSCResultsTB.Location = New System.Drawing.Point(354, 36)
        Me.FSCResultsTB.Name = "FSCResultsTB"
        Me.FSCResultsTB.ReadOnly = True
        Me.FSCResultsTB.Size = New System.Drawing.Size(111, 20)
        Me.FSCResultsTB.TabIndex = 14
        '
        'UnitCB
        '
        Me.UnitCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UnitCB.FormattingEnabled = True
        Me.UnitCB.Items.AddRange(New Object() {"bits", "Bytes", "kbits", "kBytes", "Mbits", "MBytes"})
        Me.UnitCB.Location = New System.Drawing.Point(478, 36)
        Me.UnitCB.Name = "UnitCB"
        Me.UnitCB.Size = New System.Drawing.Size(75, 21)
        Me.UnitCB.TabIndex = 13
        '
        'DurationTB
        '
        Me.DurationTB.Location = New System.Drawing.Point(9, 36)
        Me.DurationTB.Mask = "00:00:00"
        Me.DurationTB.Name = "DurationTB"
        Me.DurationTB.Size = New System.Drawing.Size(107, 20)
        Me.DurationTB.TabIndex = 12
        '
        'MediaSizetoDuration
        '
        Me.MediaSizetoDuration.Controls.Add(Me.Label9)
        Me.MediaSizetoDuration.Controls.Add(Me.TextBox3)
        Me.MediaSizetoDuration.Controls.Add(Me.Label5)
        Me.MediaSizetoDuration.Controls.Add(Me.FilesizeTB)
        Me.MediaSizetoDuration.Controls.Add(Me.Label3)
        Me.MediaSizetoDuration.Controls.Add(Me.DataRateCB2)
        Me.MediaSizetoDuration.Controls.Add(Me.TextBox2)
        Me.MediaSizetoDuration.Controls.Add(Me.MSDCButton)
        Me.MediaSizetoDuration.Controls.Add(Me.Label4)
        Me.MediaSizetoDuration.Location = New System.Drawing.Point(12, 65)
        Me.MediaSizetoDuration.Name = "MediaSizetoDuration"
        Me.MediaSizetoDuration.Size = New System.Drawing.Size(559, 72)
        Me.MediaSizetoDuration.TabIndex = 13
        Me.MediaSizetoDuration.TabStop = False
        Me.MediaSizetoDuration.Text = "Media Size to Duration Calculator"
        Me.MediaSizetoDuration.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(192, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Units"
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Location = New System.Drawing.Point(357, 36)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(161, 20)
        Me.TextBox3.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(354, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Approximate Duration:"
        '
        'FilesizeTB
        '
        Me.FilesizeTB.Location = New System.Drawing.Point(9, 36)
        Me.FilesizeTB.Name = "FilesizeTB"
        Me.FilesizeTB.Size = New System.Drawing.Size(107, 20)
        Me.FilesizeTB.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Media Size (in MBytes)"
        '
        'DataRateCB2
        '
        Me.DataRateCB2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DataRateCB2.FormattingEnabled = True
        Me.DataRateCB2.Items.AddRange(New Object() {"bits/sec", "Bytes/sec", "kbits/sec", "kBytes/sec", "Mbits/sec", "MBytes/sec"})
        Me.DataRateCB2.Location = New System.Drawing.Point(195, 36)
        Me.DataRateCB2.Name = "DataRateCB2"
        Me.DataRateCB2.Size = New System.Drawing.Size(70, 21)
        Me.DataRateCB2.TabIndex = 9
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(129, 36)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(53, 20)
        Me.TextBox2.TabIndex = 5
        '
        'MSDCButton
        '
        Me.MSDCButton.Location = New System.Drawing.Point(273, 34)
        Me.MSDCButton.Name = "MSDCButton"
        Me.MSDCButton.Size = New System.Drawing.Size(75, 23)
        Me.MSDCButton.TabIndex = 8
        Me.MSDCButton.Text = "Calculate"
        Me.MSDCButton.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(126, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Data Rate"
        '
        'DataRate
        '
        Me.DataRate.Controls.Add(Me.FS2DRTextBox)
        Me.DataRate.Controls.Add(Me.Duration2DRMTB)
        Me.DataRate.Controls.Add(Me.Label12)
        Me.DataRate.Controls.Add(Me.Label15)
        Me.DataRate.Controls.Add(Me.DRTB)
        Me.DataRate.Controls.Add(Me.Label13)
        Me.DataRate.Controls.Add(Me.Label14)
        Me.DataRate.Controls.Add(Me.D2DRCB)
        Me.DataRate.Controls.Add(Me.DRCButton)
        Me.DataRate.Location = New System.Drawing.Point(12, 65)
        Me.DataRate.Name = "DataRate"
        Me.DataRate.Size = New System.Drawing.Size(559, 72)
        Me.DataRate.TabIndex = 14
        Me.DataRate.TabStop = False
        Me.DataRate.Text = "Data Rate Calculator"
        Me.DataRate.Visible = False
        '
        'FS2DRTextBox
        '
        Me.FS2DRTextBox.Location = New System.Drawing.Point(9, 36)
        Me.FS2DRTextBox.Name = "FS2DRTextBox"
        Me.FS2DRTextBox.Size = New System.Drawing.Size(111, 20)
        Me.FS2DRTextBox.TabIndex = 19
        '
        'Duration2DRMTB
        '
        Me.Duration2DRMTB.Location = New System.Drawing.Point(129, 36)
        Me.Duration2DRMTB.Mask = "00:00:00"
        Me.Duration2DRMTB.Name = "Duration2DRMTB"
        Me.Duration2DRMTB.Size = New System.Drawing.Size(107, 20)
        Me.Duration2DRMTB.TabIndex = 19
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(447, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Units"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(126, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 13)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Duration (HH:MM:SS)"
        '
        'DRTB
        '
        Me.DRTB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DRTB.Location = New System.Drawing.Point(323, 36)
        Me.DRTB.Name = "DRTB"
        Me.DRTB.ReadOnly = True
        Me.DRTB.Size = New System.Drawing.Size(114, 20)
        Me.DRTB.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(320, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Approximate Data Rate:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(114, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Media Size (in MBytes)"
        '
        'D2DRCB
        '
        Me.D2DRCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.D2DRCB.FormattingEnabled = True
        Me.D2DRCB.Items.AddRange(New Object() {"bits/sec", "Bytes/sec", "kbits/sec", "kBytes/sec", "Mbits/sec", "MBytes/sec"})
        Me.D2DRCB.Location = New System.Drawing.Point(450, 36)
        Me.D2DRCB.Name = "D2DRCB"
        Me.D2DRCB.Size = New System.Drawing.Size(70, 21)
        Me.D2DRCB.TabIndex = 9
        '
        'DRCButton
        '
        Me.DRCButton.Location = New System.Drawing.Point(249, 34)
        Me.DRCButton.Name = "DRCButton"
        Me.DRCButton.Size = New System.Drawing.Size(61, 23)
        Me.DRCButton.TabIndex = 8
        Me.DRCButton.Text = "Calculate"
        Me.DRCButton.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(581, 24)
        Me.MenuStrip1.TabIndex = 15
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MSCalculatorHelpToolStripMenuItem, Me.AboutMSCalculatorToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(367, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Notation Type:"
        '
        'NotationTCB
        '
        Me.NotationTCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NotationTCB.FormattingEnabled = True
        Me.NotationTCB.Items.AddRange(New Object() {"'kilo' is 1024", "'kilo' is 1000"})
        Me.NotationTCB.Location = New System.Drawing.Point(450, 37)
        Me.NotationTCB.Name = "NotationTCB"
        Me.NotationTCB.Size = New System.Drawing.Size(121, 21)
        Me.NotationTCB.TabIndex = 17
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Media Size Converter", "Duration to Media Size Calculator", "Media Size to Duration Calculator", "Data Rate Calculator"})
        Me.ComboBox2.Location = New System.Drawing.Point(105, 37)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(182, 21)
        Me.ComboBox2.TabIndex = 18
        '
        'AboutMSCalculatorToolStripMenuItem
        '
        Me.AboutMSCalculatorToolStripMenuItem.Name = "AboutMSCalculatorToolStripMenuItem"
        Me.AboutMSCalculatorToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.AboutMSCalculatorToolStripMenuItem.Text = "About MS Calculator"
        '
        'MSCalculatorHelpToolStripMenuItem
        '
        Me.MSCalculatorHelpToolStripMenuItem.Name = "MSCalculatorHelpToolStripMenuItem"
        Me.MSCalculatorHelpToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.MSCalculatorHelpToolStripMenuItem.Text = "View Help"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(9, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 13)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Select Calculator:"
        '
        'MSC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 148)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.NotationTCB)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.DataRate)
        Me.Controls.Add(Me.MediaSizetoDuration)
        Me.Controls.Add(Me.DurationtoMediaSize)
        Me.Controls.Add(Me.SizeConverter)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(589, 175)
        Me.MinimumSize = New System.Drawing.Size(589, 175)
        Me.Name = "MSC"
        Me.Text = "Media Size / Duration / Data Rate Calculator"
        Me.SizeConverter.ResumeLayout(False)
        Me.SizeConverter.PerformLayout()
        Me.DurationtoMediaSize.ResumeLayout(False)
        Me.DurationtoMediaSize.PerformLayout()
        Me.MediaSizetoDuration.ResumeLayout(False)
        Me.MediaSizetoDuration.PerformLayout()
        Me.DataRate.ResumeLayout(False)
        Me.DataRate.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FileSizeCTB As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents MSCButton As System.Windows.Forms.Button
    Friend WithEvents DataRateTB As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DMSCButton As System.Windows.Forms.Button
    Friend WithEvents DataRateCB As System.Windows.Forms.ComboBox
    Friend WithEvents SizeConverter As System.Windows.Forms.GroupBox
    Friend WithEvents DurationtoMediaSize As System.Windows.Forms.GroupBox
    Friend WithEvents DurationTB As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MediaSizetoDuration As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataRateCB2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents MSDCButton As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FilesizeTB As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents FSCResultTB As System.Windows.Forms.TextBox
    Friend WithEvents FSCResultsTB As System.Windows.Forms.TextBox
    Friend WithEvents UnitCB As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DataRate As System.Windows.Forms.GroupBox
    Friend WithEvents Duration2DRMTB As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents DRTB As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents D2DRCB As System.Windows.Forms.ComboBox
    Friend WithEvents DRCButton As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents NotationTCB As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents FS2DRTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MSCalculatorHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMSCalculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label19 As System.Windows.Forms.Label

End Class
