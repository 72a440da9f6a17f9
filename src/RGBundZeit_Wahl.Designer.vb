<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RGBundZeit_Wahl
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
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_TrackBar = New System.Windows.Forms.TrackBar()
        Me.G_TrackBar = New System.Windows.Forms.TrackBar()
        Me.R_TrackBar = New System.Windows.Forms.TrackBar()
        Me.B_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.R_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.G_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Ü_TrackBar = New System.Windows.Forms.TrackBar()
        Me.H_TrackBar = New System.Windows.Forms.TrackBar()
        Me.Ü_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.H_NumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Uerberblendzeit = New System.Windows.Forms.Label()
        Me.Haltezeit = New System.Windows.Forms.Label()
        Me.PRE1 = New System.Windows.Forms.Button()
        Me.SET1 = New System.Windows.Forms.Button()
        Me.SET2 = New System.Windows.Forms.Button()
        Me.PRE2 = New System.Windows.Forms.Button()
        Me.SET3 = New System.Windows.Forms.Button()
        Me.PRE3 = New System.Windows.Forms.Button()
        Me.C_rot = New System.Windows.Forms.Button()
        Me.C_Gruen = New System.Windows.Forms.Button()
        Me.C_Blau = New System.Windows.Forms.Button()
        Me.C_orange = New System.Windows.Forms.Button()
        Me.C_gelb = New System.Windows.Forms.Button()
        Me.C_Tuerkis_dunkel = New System.Windows.Forms.Button()
        Me.C_Magenta = New System.Windows.Forms.Button()
        Me.C_Rosa = New System.Windows.Forms.Button()
        Me.C_Cyan = New System.Windows.Forms.Button()
        Me.C_weiss = New System.Windows.Forms.Button()
        CType(Me.B_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.G_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.B_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.R_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.G_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ü_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.H_TrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ü_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.H_NumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(70, 407)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(138, 29)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Cancel_Button.Location = New System.Drawing.Point(312, 407)
        Me.Cancel_Button.Margin = New System.Windows.Forms.Padding(0)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(138, 29)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(257, 364)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 29)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "B"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Lime
        Me.Label6.Location = New System.Drawing.Point(196, 364)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 29)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "G"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(138, 364)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 29)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "R"
        '
        'B_TrackBar
        '
        Me.B_TrackBar.Location = New System.Drawing.Point(257, 3)
        Me.B_TrackBar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_TrackBar.Maximum = 255
        Me.B_TrackBar.Name = "B_TrackBar"
        Me.B_TrackBar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.B_TrackBar.Size = New System.Drawing.Size(45, 337)
        Me.B_TrackBar.TabIndex = 32
        Me.B_TrackBar.TickFrequency = 5
        '
        'G_TrackBar
        '
        Me.G_TrackBar.Location = New System.Drawing.Point(198, 3)
        Me.G_TrackBar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.G_TrackBar.Maximum = 255
        Me.G_TrackBar.Name = "G_TrackBar"
        Me.G_TrackBar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.G_TrackBar.Size = New System.Drawing.Size(45, 337)
        Me.G_TrackBar.TabIndex = 31
        Me.G_TrackBar.TickFrequency = 5
        '
        'R_TrackBar
        '
        Me.R_TrackBar.Location = New System.Drawing.Point(139, 3)
        Me.R_TrackBar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.R_TrackBar.Maximum = 255
        Me.R_TrackBar.Name = "R_TrackBar"
        Me.R_TrackBar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.R_TrackBar.Size = New System.Drawing.Size(45, 337)
        Me.R_TrackBar.TabIndex = 30
        Me.R_TrackBar.TickFrequency = 5
        '
        'B_NumericUpDown
        '
        Me.B_NumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!)
        Me.B_NumericUpDown.Location = New System.Drawing.Point(250, 341)
        Me.B_NumericUpDown.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_NumericUpDown.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.B_NumericUpDown.Name = "B_NumericUpDown"
        Me.B_NumericUpDown.Size = New System.Drawing.Size(44, 21)
        Me.B_NumericUpDown.TabIndex = 4
        '
        'R_NumericUpDown
        '
        Me.R_NumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!)
        Me.R_NumericUpDown.Location = New System.Drawing.Point(132, 341)
        Me.R_NumericUpDown.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.R_NumericUpDown.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.R_NumericUpDown.Name = "R_NumericUpDown"
        Me.R_NumericUpDown.Size = New System.Drawing.Size(44, 21)
        Me.R_NumericUpDown.TabIndex = 2
        '
        'G_NumericUpDown
        '
        Me.G_NumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!)
        Me.G_NumericUpDown.Location = New System.Drawing.Point(191, 341)
        Me.G_NumericUpDown.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.G_NumericUpDown.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.G_NumericUpDown.Name = "G_NumericUpDown"
        Me.G_NumericUpDown.Size = New System.Drawing.Size(44, 21)
        Me.G_NumericUpDown.TabIndex = 3
        '
        'Ü_TrackBar
        '
        Me.Ü_TrackBar.Location = New System.Drawing.Point(439, 3)
        Me.Ü_TrackBar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Ü_TrackBar.Maximum = 255
        Me.Ü_TrackBar.Name = "Ü_TrackBar"
        Me.Ü_TrackBar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Ü_TrackBar.Size = New System.Drawing.Size(45, 337)
        Me.Ü_TrackBar.TabIndex = 38
        Me.Ü_TrackBar.TickFrequency = 5
        '
        'H_TrackBar
        '
        Me.H_TrackBar.Location = New System.Drawing.Point(344, 3)
        Me.H_TrackBar.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.H_TrackBar.Maximum = 255
        Me.H_TrackBar.Name = "H_TrackBar"
        Me.H_TrackBar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.H_TrackBar.Size = New System.Drawing.Size(45, 337)
        Me.H_TrackBar.TabIndex = 39
        Me.H_TrackBar.TickFrequency = 5
        '
        'Ü_NumericUpDown
        '
        Me.Ü_NumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!)
        Me.Ü_NumericUpDown.Location = New System.Drawing.Point(432, 341)
        Me.Ü_NumericUpDown.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Ü_NumericUpDown.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Ü_NumericUpDown.Name = "Ü_NumericUpDown"
        Me.Ü_NumericUpDown.Size = New System.Drawing.Size(44, 21)
        Me.Ü_NumericUpDown.TabIndex = 6
        '
        'H_NumericUpDown
        '
        Me.H_NumericUpDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!)
        Me.H_NumericUpDown.Location = New System.Drawing.Point(338, 341)
        Me.H_NumericUpDown.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.H_NumericUpDown.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.H_NumericUpDown.Name = "H_NumericUpDown"
        Me.H_NumericUpDown.Size = New System.Drawing.Size(44, 21)
        Me.H_NumericUpDown.TabIndex = 5
        '
        'Uerberblendzeit
        '
        Me.Uerberblendzeit.AutoSize = True
        Me.Uerberblendzeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Uerberblendzeit.Location = New System.Drawing.Point(404, 368)
        Me.Uerberblendzeit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Uerberblendzeit.Name = "Uerberblendzeit"
        Me.Uerberblendzeit.Size = New System.Drawing.Size(105, 13)
        Me.Uerberblendzeit.TabIndex = 42
        Me.Uerberblendzeit.Text = "Überblendzeit (Fade)"
        '
        'Haltezeit
        '
        Me.Haltezeit.AutoSize = True
        Me.Haltezeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Haltezeit.Location = New System.Drawing.Point(320, 368)
        Me.Haltezeit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Haltezeit.Name = "Haltezeit"
        Me.Haltezeit.Size = New System.Drawing.Size(79, 13)
        Me.Haltezeit.TabIndex = 43
        Me.Haltezeit.Text = "Haltezeit (Hold)"
        '
        'PRE1
        '
        Me.PRE1.BackColor = System.Drawing.Color.DimGray
        Me.PRE1.FlatAppearance.BorderSize = 2
        Me.PRE1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PRE1.Location = New System.Drawing.Point(54, 12)
        Me.PRE1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PRE1.Name = "PRE1"
        Me.PRE1.Size = New System.Drawing.Size(43, 23)
        Me.PRE1.TabIndex = 44
        Me.PRE1.UseVisualStyleBackColor = False
        '
        'SET1
        '
        Me.SET1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.SET1.Location = New System.Drawing.Point(10, 12)
        Me.SET1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SET1.Name = "SET1"
        Me.SET1.Size = New System.Drawing.Size(43, 23)
        Me.SET1.TabIndex = 45
        Me.SET1.Text = "SET"
        Me.SET1.UseVisualStyleBackColor = True
        '
        'SET2
        '
        Me.SET2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.SET2.Location = New System.Drawing.Point(10, 40)
        Me.SET2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SET2.Name = "SET2"
        Me.SET2.Size = New System.Drawing.Size(43, 23)
        Me.SET2.TabIndex = 47
        Me.SET2.Text = "SET"
        Me.SET2.UseVisualStyleBackColor = True
        '
        'PRE2
        '
        Me.PRE2.BackColor = System.Drawing.Color.DarkGray
        Me.PRE2.FlatAppearance.BorderSize = 2
        Me.PRE2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PRE2.Location = New System.Drawing.Point(54, 40)
        Me.PRE2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PRE2.Name = "PRE2"
        Me.PRE2.Size = New System.Drawing.Size(43, 23)
        Me.PRE2.TabIndex = 46
        Me.PRE2.UseVisualStyleBackColor = False
        '
        'SET3
        '
        Me.SET3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.SET3.Location = New System.Drawing.Point(10, 69)
        Me.SET3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SET3.Name = "SET3"
        Me.SET3.Size = New System.Drawing.Size(43, 23)
        Me.SET3.TabIndex = 49
        Me.SET3.Text = "SET"
        Me.SET3.UseVisualStyleBackColor = True
        '
        'PRE3
        '
        Me.PRE3.BackColor = System.Drawing.Color.Gainsboro
        Me.PRE3.FlatAppearance.BorderSize = 2
        Me.PRE3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PRE3.Location = New System.Drawing.Point(54, 69)
        Me.PRE3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PRE3.Name = "PRE3"
        Me.PRE3.Size = New System.Drawing.Size(43, 23)
        Me.PRE3.TabIndex = 48
        Me.PRE3.UseVisualStyleBackColor = False
        '
        'C_rot
        '
        Me.C_rot.BackColor = System.Drawing.Color.Red
        Me.C_rot.FlatAppearance.BorderSize = 2
        Me.C_rot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.C_rot.Location = New System.Drawing.Point(54, 273)
        Me.C_rot.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.C_rot.Name = "C_rot"
        Me.C_rot.Size = New System.Drawing.Size(43, 23)
        Me.C_rot.TabIndex = 50
        Me.C_rot.UseVisualStyleBackColor = False
        '
        'C_Gruen
        '
        Me.C_Gruen.BackColor = System.Drawing.Color.Lime
        Me.C_Gruen.FlatAppearance.BorderSize = 2
        Me.C_Gruen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.C_Gruen.Location = New System.Drawing.Point(54, 186)
        Me.C_Gruen.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.C_Gruen.Name = "C_Gruen"
        Me.C_Gruen.Size = New System.Drawing.Size(43, 23)
        Me.C_Gruen.TabIndex = 51
        Me.C_Gruen.UseVisualStyleBackColor = False
        '
        'C_Blau
        '
        Me.C_Blau.BackColor = System.Drawing.Color.MediumBlue
        Me.C_Blau.FlatAppearance.BorderSize = 2
        Me.C_Blau.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.C_Blau.Location = New System.Drawing.Point(54, 100)
        Me.C_Blau.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.C_Blau.Name = "C_Blau"
        Me.C_Blau.Size = New System.Drawing.Size(43, 23)
        Me.C_Blau.TabIndex = 52
        Me.C_Blau.UseVisualStyleBackColor = False
        '
        'C_orange
        '
        Me.C_orange.BackColor = System.Drawing.Color.Orange
        Me.C_orange.FlatAppearance.BorderSize = 2
        Me.C_orange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.C_orange.Location = New System.Drawing.Point(54, 302)
        Me.C_orange.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.C_orange.Name = "C_orange"
        Me.C_orange.Size = New System.Drawing.Size(43, 23)
        Me.C_orange.TabIndex = 53
        Me.C_orange.UseVisualStyleBackColor = False
        '
        'C_gelb
        '
        Me.C_gelb.BackColor = System.Drawing.Color.Yellow
        Me.C_gelb.FlatAppearance.BorderSize = 2
        Me.C_gelb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.C_gelb.Location = New System.Drawing.Point(54, 331)
        Me.C_gelb.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.C_gelb.Name = "C_gelb"
        Me.C_gelb.Size = New System.Drawing.Size(43, 23)
        Me.C_gelb.TabIndex = 54
        Me.C_gelb.UseVisualStyleBackColor = False
        '
        'C_Tuerkis_dunkel
        '
        Me.C_Tuerkis_dunkel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.C_Tuerkis_dunkel.FlatAppearance.BorderSize = 2
        Me.C_Tuerkis_dunkel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.C_Tuerkis_dunkel.Location = New System.Drawing.Point(54, 215)
        Me.C_Tuerkis_dunkel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.C_Tuerkis_dunkel.Name = "C_Tuerkis_dunkel"
        Me.C_Tuerkis_dunkel.Size = New System.Drawing.Size(43, 23)
        Me.C_Tuerkis_dunkel.TabIndex = 55
        Me.C_Tuerkis_dunkel.UseVisualStyleBackColor = False
        '
        'C_Magenta
        '
        Me.C_Magenta.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.C_Magenta.FlatAppearance.BorderSize = 2
        Me.C_Magenta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.C_Magenta.Location = New System.Drawing.Point(54, 129)
        Me.C_Magenta.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.C_Magenta.Name = "C_Magenta"
        Me.C_Magenta.Size = New System.Drawing.Size(43, 23)
        Me.C_Magenta.TabIndex = 56
        Me.C_Magenta.UseVisualStyleBackColor = False
        '
        'C_Rosa
        '
        Me.C_Rosa.BackColor = System.Drawing.Color.Magenta
        Me.C_Rosa.FlatAppearance.BorderSize = 2
        Me.C_Rosa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.C_Rosa.Location = New System.Drawing.Point(54, 157)
        Me.C_Rosa.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.C_Rosa.Name = "C_Rosa"
        Me.C_Rosa.Size = New System.Drawing.Size(43, 23)
        Me.C_Rosa.TabIndex = 58
        Me.C_Rosa.UseVisualStyleBackColor = False
        '
        'C_Cyan
        '
        Me.C_Cyan.BackColor = System.Drawing.Color.Aqua
        Me.C_Cyan.FlatAppearance.BorderSize = 2
        Me.C_Cyan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.C_Cyan.Location = New System.Drawing.Point(54, 244)
        Me.C_Cyan.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.C_Cyan.Name = "C_Cyan"
        Me.C_Cyan.Size = New System.Drawing.Size(43, 23)
        Me.C_Cyan.TabIndex = 57
        Me.C_Cyan.UseVisualStyleBackColor = False
        '
        'C_weiss
        '
        Me.C_weiss.BackColor = System.Drawing.Color.White
        Me.C_weiss.FlatAppearance.BorderSize = 2
        Me.C_weiss.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.C_weiss.Location = New System.Drawing.Point(54, 360)
        Me.C_weiss.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.C_weiss.Name = "C_weiss"
        Me.C_weiss.Size = New System.Drawing.Size(43, 23)
        Me.C_weiss.TabIndex = 59
        Me.C_weiss.UseVisualStyleBackColor = False
        '
        'RGBundZeit_Wahl
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(521, 444)
        Me.ControlBox = False
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.C_weiss)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.C_Rosa)
        Me.Controls.Add(Me.C_Cyan)
        Me.Controls.Add(Me.C_Magenta)
        Me.Controls.Add(Me.C_Tuerkis_dunkel)
        Me.Controls.Add(Me.C_gelb)
        Me.Controls.Add(Me.C_orange)
        Me.Controls.Add(Me.C_Blau)
        Me.Controls.Add(Me.C_Gruen)
        Me.Controls.Add(Me.C_rot)
        Me.Controls.Add(Me.SET3)
        Me.Controls.Add(Me.PRE3)
        Me.Controls.Add(Me.SET2)
        Me.Controls.Add(Me.PRE2)
        Me.Controls.Add(Me.SET1)
        Me.Controls.Add(Me.PRE1)
        Me.Controls.Add(Me.Haltezeit)
        Me.Controls.Add(Me.Uerberblendzeit)
        Me.Controls.Add(Me.H_NumericUpDown)
        Me.Controls.Add(Me.Ü_NumericUpDown)
        Me.Controls.Add(Me.H_TrackBar)
        Me.Controls.Add(Me.Ü_TrackBar)
        Me.Controls.Add(Me.G_NumericUpDown)
        Me.Controls.Add(Me.R_NumericUpDown)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.B_TrackBar)
        Me.Controls.Add(Me.G_TrackBar)
        Me.Controls.Add(Me.R_TrackBar)
        Me.Controls.Add(Me.B_NumericUpDown)
        Me.Controls.Add(Me.Label7)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RGBundZeit_Wahl"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Farb-/Zeit-Auswahl"
        CType(Me.B_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.G_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.R_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.G_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ü_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.H_TrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ü_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.H_NumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents B_TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents G_TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents R_TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents B_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents R_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents G_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ü_TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents H_TrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents Ü_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents H_NumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Uerberblendzeit As System.Windows.Forms.Label
    Friend WithEvents Haltezeit As System.Windows.Forms.Label
    Friend WithEvents PRE1 As System.Windows.Forms.Button
    Friend WithEvents SET1 As System.Windows.Forms.Button
    Friend WithEvents SET2 As System.Windows.Forms.Button
    Friend WithEvents PRE2 As System.Windows.Forms.Button
    Friend WithEvents SET3 As System.Windows.Forms.Button
    Friend WithEvents PRE3 As System.Windows.Forms.Button
    Friend WithEvents C_rot As System.Windows.Forms.Button
    Friend WithEvents C_Gruen As System.Windows.Forms.Button
    Friend WithEvents C_Blau As System.Windows.Forms.Button
    Friend WithEvents C_orange As System.Windows.Forms.Button
    Friend WithEvents C_gelb As System.Windows.Forms.Button
    Friend WithEvents C_Tuerkis_dunkel As System.Windows.Forms.Button
    Friend WithEvents C_Magenta As System.Windows.Forms.Button
    Friend WithEvents C_Rosa As System.Windows.Forms.Button
    Friend WithEvents C_Cyan As System.Windows.Forms.Button
    Friend WithEvents C_weiss As System.Windows.Forms.Button

End Class
