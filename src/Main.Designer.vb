<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Dim TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
        Me.SerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Pause_Button = New System.Windows.Forms.Button
        Me.Off_Button = New System.Windows.Forms.Button
        Me.Play_Button = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.dunkler = New System.Windows.Forms.Button
        Me.BrightnessComboBox = New System.Windows.Forms.ComboBox
        Me.heller = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.langsamer = New System.Windows.Forms.Button
        Me.schneller = New System.Windows.Forms.Button
        Me.SpeedComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.P6 = New System.Windows.Forms.Button
        Me.P1 = New System.Windows.Forms.Button
        Me.P3 = New System.Windows.Forms.Button
        Me.P2 = New System.Windows.Forms.Button
        Me.P8 = New System.Windows.Forms.Button
        Me.P9 = New System.Windows.Forms.Button
        Me.P7 = New System.Windows.Forms.Button
        Me.P5 = New System.Windows.Forms.Button
        Me.P4 = New System.Windows.Forms.Button
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label_1 = New System.Windows.Forms.Label
        Me.Send_PRG1 = New System.Windows.Forms.Button
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Speichern1 = New System.Windows.Forms.Button
        Me.laden1 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PRG1_TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label_2 = New System.Windows.Forms.Label
        Me.Send_PRG2 = New System.Windows.Forms.Button
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Speichern2 = New System.Windows.Forms.Button
        Me.laden2 = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PRG2_TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.EinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpracheLanguageToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeutschToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerbindungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HilfeStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Info = New System.Windows.Forms.ToolStripMenuItem
        Me.FirmwarerevisionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EndeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.Com_Port_Combo = New System.Windows.Forms.ToolStripComboBox
        Me.ExitPrg = New System.Windows.Forms.ToolStripMenuItem
        Me.Sprachenmenue = New System.Windows.Forms.ToolStripMenuItem
        Me.EnglishToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeutschToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.InfoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.FirmwareversionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InfoToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        TableLayoutPanel2.AutoSize = True
        TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        TableLayoutPanel2.ColumnCount = 6
        TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel2.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.AddColumns
        TableLayoutPanel2.Location = New System.Drawing.Point(61, 3)
        TableLayoutPanel2.MaximumSize = New System.Drawing.Size(50, 50)
        TableLayoutPanel2.MinimumSize = New System.Drawing.Size(50, 50)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 6
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel2.Size = New System.Drawing.Size(50, 50)
        TableLayoutPanel2.TabIndex = 1
        '
        'SerialPort
        '
        Me.SerialPort.BaudRate = 38400
        Me.SerialPort.PortName = "COM4"
        Me.SerialPort.ReadTimeout = 1000
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 25)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(752, 211)
        Me.TabControl1.TabIndex = 38
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Transparent
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.ForeColor = System.Drawing.Color.Black
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(744, 183)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Control"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Pause_Button)
        Me.GroupBox4.Controls.Add(Me.Off_Button)
        Me.GroupBox4.Controls.Add(Me.Play_Button)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GroupBox4.Location = New System.Drawing.Point(456, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(160, 86)
        Me.GroupBox4.TabIndex = 22
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Control"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(110, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "On/Off"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(65, 62)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Start"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Break"
        '
        'Pause_Button
        '
        Me.Pause_Button.AutoEllipsis = True
        Me.Pause_Button.BackgroundImage = My.Resources.Resources.Button_Pause
        Me.Pause_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pause_Button.FlatAppearance.BorderSize = 0
        Me.Pause_Button.Location = New System.Drawing.Point(9, 17)
        Me.Pause_Button.Name = "Pause_Button"
        Me.Pause_Button.Size = New System.Drawing.Size(44, 44)
        Me.Pause_Button.TabIndex = 15
        Me.Pause_Button.UseVisualStyleBackColor = True
        '
        'Off_Button
        '
        Me.Off_Button.AutoEllipsis = True
        Me.Off_Button.BackgroundImage = My.Resources.Resources.Button_ON_OFF
        Me.Off_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Off_Button.FlatAppearance.BorderSize = 0
        Me.Off_Button.Location = New System.Drawing.Point(107, 17)
        Me.Off_Button.Name = "Off_Button"
        Me.Off_Button.Size = New System.Drawing.Size(44, 44)
        Me.Off_Button.TabIndex = 17
        Me.Off_Button.UseVisualStyleBackColor = True
        '
        'Play_Button
        '
        Me.Play_Button.AutoEllipsis = True
        Me.Play_Button.BackgroundImage = My.Resources.Resources.Button_Play
        Me.Play_Button.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Play_Button.FlatAppearance.BorderSize = 0
        Me.Play_Button.Location = New System.Drawing.Point(58, 17)
        Me.Play_Button.Name = "Play_Button"
        Me.Play_Button.Size = New System.Drawing.Size(44, 44)
        Me.Play_Button.TabIndex = 16
        Me.Play_Button.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.dunkler)
        Me.GroupBox3.Controls.Add(Me.BrightnessComboBox)
        Me.GroupBox3.Controls.Add(Me.heller)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GroupBox3.Location = New System.Drawing.Point(622, 92)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(109, 86)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Brightness"
        '
        'dunkler
        '
        Me.dunkler.AutoEllipsis = True
        Me.dunkler.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.dunkler.BackgroundImage = My.Resources.Resources.Button_Dunkler2
        Me.dunkler.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.dunkler.FlatAppearance.BorderSize = 0
        Me.dunkler.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dunkler.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.dunkler.Location = New System.Drawing.Point(10, 16)
        Me.dunkler.Name = "dunkler"
        Me.dunkler.Size = New System.Drawing.Size(44, 44)
        Me.dunkler.TabIndex = 17
        Me.dunkler.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.dunkler.UseVisualStyleBackColor = True
        '
        'BrightnessComboBox
        '
        Me.BrightnessComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BrightnessComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.BrightnessComboBox.FormattingEnabled = True
        Me.BrightnessComboBox.Items.AddRange(New Object() {"1", "1/2", "1/3"})
        Me.BrightnessComboBox.Location = New System.Drawing.Point(10, 62)
        Me.BrightnessComboBox.Name = "BrightnessComboBox"
        Me.BrightnessComboBox.Size = New System.Drawing.Size(90, 21)
        Me.BrightnessComboBox.TabIndex = 11
        '
        'heller
        '
        Me.heller.AutoEllipsis = True
        Me.heller.BackgroundImage = My.Resources.Resources.Button_Heller2
        Me.heller.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.heller.FlatAppearance.BorderSize = 0
        Me.heller.ForeColor = System.Drawing.SystemColors.ControlText
        Me.heller.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.heller.Location = New System.Drawing.Point(58, 16)
        Me.heller.Name = "heller"
        Me.heller.Size = New System.Drawing.Size(44, 44)
        Me.heller.TabIndex = 18
        Me.heller.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.heller.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.langsamer)
        Me.GroupBox2.Controls.Add(Me.schneller)
        Me.GroupBox2.Controls.Add(Me.SpeedComboBox)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GroupBox2.Location = New System.Drawing.Point(622, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(109, 86)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Speed"
        '
        'langsamer
        '
        Me.langsamer.AutoEllipsis = True
        Me.langsamer.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.langsamer.BackgroundImage = My.Resources.Resources.Button_Rewind
        Me.langsamer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.langsamer.FlatAppearance.BorderSize = 0
        Me.langsamer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.langsamer.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.langsamer.Location = New System.Drawing.Point(9, 16)
        Me.langsamer.Name = "langsamer"
        Me.langsamer.Size = New System.Drawing.Size(44, 44)
        Me.langsamer.TabIndex = 15
        Me.langsamer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.langsamer.UseVisualStyleBackColor = True
        '
        'schneller
        '
        Me.schneller.AutoEllipsis = True
        Me.schneller.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.schneller.BackgroundImage = My.Resources.Resources.Button_Fast_Forward
        Me.schneller.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.schneller.FlatAppearance.BorderSize = 0
        Me.schneller.ForeColor = System.Drawing.SystemColors.ControlText
        Me.schneller.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.schneller.Location = New System.Drawing.Point(57, 16)
        Me.schneller.Name = "schneller"
        Me.schneller.Size = New System.Drawing.Size(44, 44)
        Me.schneller.TabIndex = 16
        Me.schneller.UseVisualStyleBackColor = True
        '
        'SpeedComboBox
        '
        Me.SpeedComboBox.AutoCompleteCustomSource.AddRange(New String() {"1", "1/2", "1/4", "1/8", "1/16", "1/32", "1/64", "1/128"})
        Me.SpeedComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SpeedComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.SpeedComboBox.FormattingEnabled = True
        Me.SpeedComboBox.Items.AddRange(New Object() {"1/1", "1/2", "1/4", "1/8", "1/16", "1/32", "1/64", "1/128"})
        Me.SpeedComboBox.Location = New System.Drawing.Point(9, 62)
        Me.SpeedComboBox.Name = "SpeedComboBox"
        Me.SpeedComboBox.Size = New System.Drawing.Size(90, 21)
        Me.SpeedComboBox.TabIndex = 10
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.P6)
        Me.GroupBox1.Controls.Add(Me.P1)
        Me.GroupBox1.Controls.Add(Me.P3)
        Me.GroupBox1.Controls.Add(Me.P2)
        Me.GroupBox1.Controls.Add(Me.P8)
        Me.GroupBox1.Controls.Add(Me.P9)
        Me.GroupBox1.Controls.Add(Me.P7)
        Me.GroupBox1.Controls.Add(Me.P5)
        Me.GroupBox1.Controls.Add(Me.P4)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(369, 174)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Sequences"
        '
        'P6
        '
        Me.P6.AutoEllipsis = True
        Me.P6.BackColor = System.Drawing.SystemColors.Control
        Me.P6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.P6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P6.Location = New System.Drawing.Point(129, 122)
        Me.P6.Name = "P6"
        Me.P6.Size = New System.Drawing.Size(111, 45)
        Me.P6.TabIndex = 14
        Me.P6.Tag = "6"
        Me.P6.Text = "6: Day and Night"
        Me.P6.UseVisualStyleBackColor = True
        '
        'P1
        '
        Me.P1.BackColor = System.Drawing.SystemColors.Control
        Me.P1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.P1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P1.Location = New System.Drawing.Point(6, 18)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(111, 45)
        Me.P1.TabIndex = 9
        Me.P1.Tag = "1"
        Me.P1.Text = "1: Colour change (standard)"
        Me.P1.UseVisualStyleBackColor = True
        '
        'P3
        '
        Me.P3.BackColor = System.Drawing.SystemColors.Control
        Me.P3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.P3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P3.Location = New System.Drawing.Point(6, 122)
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(111, 45)
        Me.P3.TabIndex = 11
        Me.P3.Tag = "3"
        Me.P3.Text = "3:  Colour change  (no holdtime)"
        Me.P3.UseVisualStyleBackColor = True
        '
        'P2
        '
        Me.P2.BackColor = System.Drawing.SystemColors.Control
        Me.P2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.P2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P2.Location = New System.Drawing.Point(6, 70)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(111, 45)
        Me.P2.TabIndex = 10
        Me.P2.Tag = "2"
        Me.P2.Text = "2:  Colour change (slow fading)"
        Me.P2.UseVisualStyleBackColor = True
        '
        'P8
        '
        Me.P8.BackColor = System.Drawing.SystemColors.Control
        Me.P8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.P8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P8.Location = New System.Drawing.Point(251, 70)
        Me.P8.Name = "P8"
        Me.P8.Size = New System.Drawing.Size(111, 45)
        Me.P8.TabIndex = 16
        Me.P8.Tag = "8"
        Me.P8.Text = "8: User-sequence  1"
        Me.P8.UseVisualStyleBackColor = True
        '
        'P9
        '
        Me.P9.BackColor = System.Drawing.SystemColors.Control
        Me.P9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.P9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P9.Location = New System.Drawing.Point(251, 122)
        Me.P9.Name = "P9"
        Me.P9.Size = New System.Drawing.Size(111, 45)
        Me.P9.TabIndex = 17
        Me.P9.Tag = "9"
        Me.P9.Text = "9: User-sequence  2"
        Me.P9.UseVisualStyleBackColor = True
        '
        'P7
        '
        Me.P7.AutoEllipsis = True
        Me.P7.BackColor = System.Drawing.SystemColors.Control
        Me.P7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.P7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P7.Location = New System.Drawing.Point(251, 18)
        Me.P7.Name = "P7"
        Me.P7.Size = New System.Drawing.Size(111, 45)
        Me.P7.TabIndex = 15
        Me.P7.Tag = "7"
        Me.P7.Text = "7: Flashing Colours"
        Me.P7.UseVisualStyleBackColor = True
        '
        'P5
        '
        Me.P5.AutoEllipsis = True
        Me.P5.BackColor = System.Drawing.SystemColors.Control
        Me.P5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.P5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P5.Location = New System.Drawing.Point(129, 70)
        Me.P5.Name = "P5"
        Me.P5.Size = New System.Drawing.Size(111, 45)
        Me.P5.TabIndex = 13
        Me.P5.Tag = "5"
        Me.P5.Text = "5: Fireplace"
        Me.P5.UseVisualStyleBackColor = True
        '
        'P4
        '
        Me.P4.AutoEllipsis = True
        Me.P4.BackColor = System.Drawing.SystemColors.Control
        Me.P4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.P4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P4.Location = New System.Drawing.Point(129, 18)
        Me.P4.Name = "P4"
        Me.P4.Size = New System.Drawing.Size(111, 45)
        Me.P4.TabIndex = 12
        Me.P4.Tag = "4"
        Me.P4.Text = "4: Tempest"
        Me.P4.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.Label_1)
        Me.TabPage1.Controls.Add(Me.Send_PRG1)
        Me.TabPage1.Controls.Add(Me.NumericUpDown1)
        Me.TabPage1.Controls.Add(Me.Speichern1)
        Me.TabPage1.Controls.Add(Me.laden1)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.ForeColor = System.Drawing.Color.Black
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(744, 183)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Programm 1"
        '
        'Label_1
        '
        Me.Label_1.BackColor = System.Drawing.Color.Transparent
        Me.Label_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label_1.Location = New System.Drawing.Point(3, 33)
        Me.Label_1.Name = "Label_1"
        Me.Label_1.Size = New System.Drawing.Size(85, 27)
        Me.Label_1.TabIndex = 37
        Me.Label_1.Text = "Number of transitions"
        Me.Label_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Send_PRG1
        '
        Me.Send_PRG1.AutoEllipsis = True
        Me.Send_PRG1.BackColor = System.Drawing.SystemColors.Control
        Me.Send_PRG1.Location = New System.Drawing.Point(3, 132)
        Me.Send_PRG1.Name = "Send_PRG1"
        Me.Send_PRG1.Size = New System.Drawing.Size(84, 49)
        Me.Send_PRG1.TabIndex = 4
        Me.Send_PRG1.Text = "1"
        Me.Send_PRG1.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.BackColor = System.Drawing.Color.White
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown1.Location = New System.Drawing.Point(15, 5)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {51, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.ReadOnly = True
        Me.NumericUpDown1.Size = New System.Drawing.Size(61, 27)
        Me.NumericUpDown1.TabIndex = 1
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Speichern1
        '
        Me.Speichern1.AutoEllipsis = True
        Me.Speichern1.BackColor = System.Drawing.SystemColors.Control
        Me.Speichern1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Speichern1.Location = New System.Drawing.Point(3, 97)
        Me.Speichern1.Name = "Speichern1"
        Me.Speichern1.Size = New System.Drawing.Size(85, 31)
        Me.Speichern1.TabIndex = 3
        Me.Speichern1.Text = "Speichern"
        Me.Speichern1.UseVisualStyleBackColor = True
        '
        'laden1
        '
        Me.laden1.AutoEllipsis = True
        Me.laden1.BackColor = System.Drawing.SystemColors.Control
        Me.laden1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.laden1.Location = New System.Drawing.Point(3, 63)
        Me.laden1.Name = "laden1"
        Me.laden1.Size = New System.Drawing.Size(85, 31)
        Me.laden1.TabIndex = 2
        Me.laden1.Text = "Laden"
        Me.laden1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.AutoScrollMargin = New System.Drawing.Size(60, 0)
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.PRG1_TableLayoutPanel)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(90, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(650, 177)
        Me.Panel1.TabIndex = 36
        '
        'PRG1_TableLayoutPanel
        '
        Me.PRG1_TableLayoutPanel.AutoSize = True
        Me.PRG1_TableLayoutPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PRG1_TableLayoutPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PRG1_TableLayoutPanel.ColumnCount = 1
        Me.PRG1_TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.PRG1_TableLayoutPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.PRG1_TableLayoutPanel.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.AddColumns
        Me.PRG1_TableLayoutPanel.Location = New System.Drawing.Point(65, 7)
        Me.PRG1_TableLayoutPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.PRG1_TableLayoutPanel.Name = "PRG1_TableLayoutPanel"
        Me.PRG1_TableLayoutPanel.RowCount = 6
        Me.PRG1_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.PRG1_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.PRG1_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.PRG1_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.PRG1_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.PRG1_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.PRG1_TableLayoutPanel.Size = New System.Drawing.Size(0, 155)
        Me.PRG1_TableLayoutPanel.TabIndex = 43
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(34, 7)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 20)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "R"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(7, 104)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 28)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Überblend - Zeit"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label11.Location = New System.Drawing.Point(7, 79)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 24)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "Haltezeit"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(34, 57)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 20)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "B"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Label9.ForeColor = System.Drawing.Color.Lime
        Me.Label9.Location = New System.Drawing.Point(34, 32)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 20)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "G"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.Label_2)
        Me.TabPage2.Controls.Add(Me.Send_PRG2)
        Me.TabPage2.Controls.Add(Me.NumericUpDown2)
        Me.TabPage2.Controls.Add(Me.Speichern2)
        Me.TabPage2.Controls.Add(Me.laden2)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(744, 183)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Programm 2"
        '
        'Label_2
        '
        Me.Label_2.BackColor = System.Drawing.Color.Transparent
        Me.Label_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label_2.Location = New System.Drawing.Point(3, 33)
        Me.Label_2.Name = "Label_2"
        Me.Label_2.Size = New System.Drawing.Size(85, 27)
        Me.Label_2.TabIndex = 45
        Me.Label_2.Text = "Number of transitions"
        Me.Label_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Send_PRG2
        '
        Me.Send_PRG2.AutoEllipsis = True
        Me.Send_PRG2.BackColor = System.Drawing.SystemColors.Control
        Me.Send_PRG2.Location = New System.Drawing.Point(3, 132)
        Me.Send_PRG2.Name = "Send_PRG2"
        Me.Send_PRG2.Size = New System.Drawing.Size(84, 49)
        Me.Send_PRG2.TabIndex = 4
        Me.Send_PRG2.Text = "2"
        Me.Send_PRG2.UseVisualStyleBackColor = True
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.BackColor = System.Drawing.Color.White
        Me.NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown2.Location = New System.Drawing.Point(15, 5)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {51, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.ReadOnly = True
        Me.NumericUpDown2.Size = New System.Drawing.Size(61, 27)
        Me.NumericUpDown2.TabIndex = 1
        Me.NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Speichern2
        '
        Me.Speichern2.AutoEllipsis = True
        Me.Speichern2.BackColor = System.Drawing.SystemColors.Control
        Me.Speichern2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Speichern2.Location = New System.Drawing.Point(3, 97)
        Me.Speichern2.Name = "Speichern2"
        Me.Speichern2.Size = New System.Drawing.Size(85, 31)
        Me.Speichern2.TabIndex = 3
        Me.Speichern2.Text = "Speichern"
        Me.Speichern2.UseVisualStyleBackColor = True
        '
        'laden2
        '
        Me.laden2.AutoEllipsis = True
        Me.laden2.BackColor = System.Drawing.SystemColors.Control
        Me.laden2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.laden2.Location = New System.Drawing.Point(3, 63)
        Me.laden2.Name = "laden2"
        Me.laden2.Size = New System.Drawing.Size(85, 31)
        Me.laden2.TabIndex = 2
        Me.laden2.Text = "Laden"
        Me.laden2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.AutoScrollMargin = New System.Drawing.Size(60, 0)
        Me.Panel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.PRG2_TableLayoutPanel)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Panel2.Location = New System.Drawing.Point(90, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(650, 177)
        Me.Panel2.TabIndex = 44
        '
        'PRG2_TableLayoutPanel
        '
        Me.PRG2_TableLayoutPanel.AutoSize = True
        Me.PRG2_TableLayoutPanel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PRG2_TableLayoutPanel.ColumnCount = 1
        Me.PRG2_TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.PRG2_TableLayoutPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.PRG2_TableLayoutPanel.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.AddColumns
        Me.PRG2_TableLayoutPanel.Location = New System.Drawing.Point(65, 7)
        Me.PRG2_TableLayoutPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.PRG2_TableLayoutPanel.Name = "PRG2_TableLayoutPanel"
        Me.PRG2_TableLayoutPanel.RowCount = 6
        Me.PRG2_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.PRG2_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.PRG2_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.PRG2_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.PRG2_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.PRG2_TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.PRG2_TableLayoutPanel.Size = New System.Drawing.Size(0, 155)
        Me.PRG2_TableLayoutPanel.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(34, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 20)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "R"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(7, 104)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 28)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "Überblend - Zeit"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(7, 79)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 24)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Haltezeit"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(34, 57)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 20)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "B"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Label5.ForeColor = System.Drawing.Color.Lime
        Me.Label5.Location = New System.Drawing.Point(34, 32)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 20)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "G"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "crs"
        Me.SaveFileDialog1.Filter = """Benutzer-Farbverlauf/User-sequence|*.crs"
        '
        'EinstellungenToolStripMenuItem
        '
        Me.EinstellungenToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EinstellungenToolStripMenuItem.Name = "EinstellungenToolStripMenuItem"
        Me.EinstellungenToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.EinstellungenToolStripMenuItem.Text = "Einstellungen"
        '
        'SpracheLanguageToolStripMenuItem1
        '
        Me.SpracheLanguageToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeutschToolStripMenuItem, Me.EnglishToolStripMenuItem})
        Me.SpracheLanguageToolStripMenuItem1.Name = "SpracheLanguageToolStripMenuItem1"
        Me.SpracheLanguageToolStripMenuItem1.Size = New System.Drawing.Size(207, 22)
        Me.SpracheLanguageToolStripMenuItem1.Text = "Sprache/Language"
        '
        'DeutschToolStripMenuItem
        '
        Me.DeutschToolStripMenuItem.CheckOnClick = True
        Me.DeutschToolStripMenuItem.Name = "DeutschToolStripMenuItem"
        Me.DeutschToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.DeutschToolStripMenuItem.Text = "Deutsch"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.CheckOnClick = True
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'VerbindungToolStripMenuItem
        '
        Me.VerbindungToolStripMenuItem.Name = "VerbindungToolStripMenuItem"
        Me.VerbindungToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.VerbindungToolStripMenuItem.Text = "Verbindungseinstellungen"
        '
        'HilfeStripMenuItem1
        '
        Me.HilfeStripMenuItem1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HilfeStripMenuItem1.Name = "HilfeStripMenuItem1"
        Me.HilfeStripMenuItem1.Size = New System.Drawing.Size(40, 20)
        Me.HilfeStripMenuItem1.Text = "Hilfe"
        '
        'Info
        '
        Me.Info.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Info.Name = "Info"
        Me.Info.Size = New System.Drawing.Size(39, 20)
        Me.Info.Text = "Info"
        '
        'FirmwarerevisionToolStripMenuItem
        '
        Me.FirmwarerevisionToolStripMenuItem.Name = "FirmwarerevisionToolStripMenuItem"
        Me.FirmwarerevisionToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.FirmwarerevisionToolStripMenuItem.Text = "Firmwareversion"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'EndeToolStripMenuItem
        '
        Me.EndeToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EndeToolStripMenuItem.Name = "EndeToolStripMenuItem"
        Me.EndeToolStripMenuItem.Size = New System.Drawing.Size(112, 20)
        Me.EndeToolStripMenuItem.Text = "Programm beenden"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "crs"
        Me.OpenFileDialog1.Filter = """Benutzer-Farbverlauf/User-sequence|*.crs"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 800
        Me.ToolTip1.AutoPopDelay = 3000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 500
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 233)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(752, 22)
        Me.StatusStrip1.TabIndex = 39
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StatusLabel
        '
        Me.StatusLabel.BackColor = System.Drawing.SystemColors.MenuBar
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'Com_Port_Combo
        '
        Me.Com_Port_Combo.AutoToolTip = True
        Me.Com_Port_Combo.DropDownWidth = 105
        Me.Com_Port_Combo.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.Com_Port_Combo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Com_Port_Combo.Items.AddRange(New Object() {"COM-PORT"})
        Me.Com_Port_Combo.Margin = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.Com_Port_Combo.MaxDropDownItems = 64
        Me.Com_Port_Combo.Name = "Com_Port_Combo"
        Me.Com_Port_Combo.Size = New System.Drawing.Size(130, 23)
        Me.Com_Port_Combo.ToolTipText = "Connection"
        '
        'ExitPrg
        '
        Me.ExitPrg.Name = "ExitPrg"
        Me.ExitPrg.Size = New System.Drawing.Size(76, 23)
        Me.ExitPrg.Text = "Programm"
        '
        'Sprachenmenue
        '
        Me.Sprachenmenue.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishToolStripMenuItem1, Me.DeutschToolStripMenuItem1})
        Me.Sprachenmenue.Name = "Sprachenmenue"
        Me.Sprachenmenue.Size = New System.Drawing.Size(124, 23)
        Me.Sprachenmenue.Text = "Language / Sprache"
        '
        'EnglishToolStripMenuItem1
        '
        Me.EnglishToolStripMenuItem1.CheckOnClick = True
        Me.EnglishToolStripMenuItem1.Image = My.Resources.Resources.eng
        Me.EnglishToolStripMenuItem1.Name = "EnglishToolStripMenuItem1"
        Me.EnglishToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.EnglishToolStripMenuItem1.Text = "English"
        '
        'DeutschToolStripMenuItem1
        '
        Me.DeutschToolStripMenuItem1.CheckOnClick = True
        Me.DeutschToolStripMenuItem1.Image = My.Resources.Resources.D
        Me.DeutschToolStripMenuItem1.Name = "DeutschToolStripMenuItem1"
        Me.DeutschToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.DeutschToolStripMenuItem1.Text = "Deutsch"
        '
        'InfoToolStripMenuItem1
        '
        Me.InfoToolStripMenuItem1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.InfoToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FirmwareversionToolStripMenuItem, Me.InfoToolStripMenuItem2})
        Me.InfoToolStripMenuItem1.Name = "InfoToolStripMenuItem1"
        Me.InfoToolStripMenuItem1.Size = New System.Drawing.Size(40, 23)
        Me.InfoToolStripMenuItem1.Text = "Info"
        '
        'FirmwareversionToolStripMenuItem
        '
        Me.FirmwareversionToolStripMenuItem.Name = "FirmwareversionToolStripMenuItem"
        Me.FirmwareversionToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.FirmwareversionToolStripMenuItem.Text = "Firmwareversion"
        '
        'InfoToolStripMenuItem2
        '
        Me.InfoToolStripMenuItem2.Name = "InfoToolStripMenuItem2"
        Me.InfoToolStripMenuItem2.Size = New System.Drawing.Size(161, 22)
        Me.InfoToolStripMenuItem2.Text = "Info"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Com_Port_Combo, Me.ExitPrg, Me.Sprachenmenue, Me.InfoToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(752, 27)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(752, 255)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1920, 293)
        Me.MinimumSize = New System.Drawing.Size(768, 293)
        Me.Name = "Main"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Galdanix RGB LED Controller"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SerialPort As System.IO.Ports.SerialPort
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents EinstellungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EndeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpracheLanguageToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerbindungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Speichern1 As System.Windows.Forms.Button
    Friend WithEvents laden1 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Speichern2 As System.Windows.Forms.Button
    Friend WithEvents laden2 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PRG2_TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents langsamer As System.Windows.Forms.Button
    Friend WithEvents schneller As System.Windows.Forms.Button
    Friend WithEvents dunkler As System.Windows.Forms.Button
    Friend WithEvents heller As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents HilfeStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirmwarerevisionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeutschToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PRG1_TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SpeedComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents BrightnessComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Send_PRG1 As System.Windows.Forms.Button
    Friend WithEvents Send_PRG2 As System.Windows.Forms.Button
    Friend WithEvents Label_1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Pause_Button As System.Windows.Forms.Button
    Friend WithEvents Off_Button As System.Windows.Forms.Button
    Friend WithEvents Play_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents P6 As System.Windows.Forms.Button
    Friend WithEvents P1 As System.Windows.Forms.Button
    Friend WithEvents P3 As System.Windows.Forms.Button
    Friend WithEvents P2 As System.Windows.Forms.Button
    Friend WithEvents P8 As System.Windows.Forms.Button
    Friend WithEvents P9 As System.Windows.Forms.Button
    Friend WithEvents P7 As System.Windows.Forms.Button
    Friend WithEvents P5 As System.Windows.Forms.Button
    Friend WithEvents P4 As System.Windows.Forms.Button
    Friend WithEvents Label_2 As System.Windows.Forms.Label
    Friend WithEvents Com_Port_Combo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ExitPrg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sprachenmenue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeutschToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirmwareversionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
