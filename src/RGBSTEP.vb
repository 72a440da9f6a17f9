' Builds one step column of five byte-range value controls plus an edit button inside the caller's
' TableLayoutPanel, and mirrors their values into Main.PRG1 or Main.PRG2. ADD must run first: it
' records the program number in tag2, places each control at column Index and rows 0 to 5, wires
' Value_changed and BClick, and seeds the array once. After that, every value change runs
' Value_changed, which rewrites this column's five array entries and greys H and Ü while both are
' zero. BClick edits the same five values through the RGBundZeit_Wahl dialog, so accepted edits
' flow back through Value_changed.
Partial Public Class RGBSTEP

    ''' <summary>
    ''' Holds PRGNR as text; the later comparisons with 1 and 2 convert it implicitly, so "1"
    ''' selects PRG1, "2" selects PRG2, and any other number writes to neither array.
    ''' </summary>
    Public tag2 As String
    Public Event Valuechanged As EventHandler

    'Steps bleiben neutral mit nur Ein/Ausgabe um Dubletten zu vermeiden


    Public Sub ADD(ByVal Index As Byte, _
            ByVal Ziel As TableLayoutPanel, _
            ByVal PRGNR As Byte, _
            ByVal R As Byte, _
            ByVal G As Byte, _
            ByVal B As Byte, _
            ByVal H As Byte, _
            ByVal Ü As Byte)
        Dim Arial As New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Pixel)
        Dim Margin As New Padding(1, 0, 1, 1)
        tag2 = PRGNR.ToString
        TOOLTIP.AutomaticDelay = 800
        TOOLTIP.ReshowDelay = 500

        'This is where we create an instance of the button description that we want
        'to dynamically generate
        'Add a delegate to call the event handler method when actuated
        'Add button into the panel which is passed as second parameter
        '----------------------------
        'NEW R
        '----------------------------
        r_new.Tag = Index
        ' The 255 ceiling keeps each value inside Byte range, which the Convert.ToByte writes into
        ' the program arrays depend on.
        r_new.Maximum = 255
        r_new.Width = 55
        ' Value is set before AddHandler, so this initial load does not run Value_changed; that is
        ' why ADD writes the arrays itself at its end.
        r_new.Value = R
        r_new.Font = Arial
        r_new.TextAlign = HorizontalAlignment.Center
        r_new.Margin = Margin
        AddHandler r_new.ValueChanged, AddressOf Value_changed
        ' The column is the step Index and the row is the channel, so R, G, B, H and Ü fill rows 0
        ' to 4 of one column and the button takes row 5.
        Ziel.Controls.Add(r_new, Index, 0)

        '----------------------------
        'NEW G
        '----------------------------
        g_new.Tag = Index
        g_new.Maximum = 255
        g_new.Width = 55
        g_new.Value = G
        g_new.Font = Arial
        g_new.TextAlign = HorizontalAlignment.Center
        g_new.Margin = Margin
        AddHandler g_new.ValueChanged, AddressOf Value_changed
        Ziel.Controls.Add(g_new, Index, 1)

        '----------------------------
        'NEW B
        '----------------------------
        b_new.Tag = Index
        b_new.Maximum = 255
        b_new.Width = 55
        b_new.Value = B
        b_new.Font = Arial
        b_new.TextAlign = HorizontalAlignment.Center
        b_new.Margin = Margin
        AddHandler b_new.ValueChanged, AddressOf Value_changed
        Ziel.Controls.Add(b_new, Index, 2)
        '----------------------------
        'NEW H
        '----------------------------
        h_new.Tag = Index
        h_new.Maximum = 255
        h_new.Width = 55
        h_new.Value = H
        h_new.Font = Arial
        h_new.TextAlign = HorizontalAlignment.Center
        h_new.Margin = Margin
        AddHandler h_new.ValueChanged, AddressOf Value_changed
        Ziel.Controls.Add(h_new, Index, 3)
        '----------------------------
        'NEW ü
        '----------------------------
        ü_new.Tag = Index
        ü_new.Maximum = 255
        ü_new.Width = 55
        ü_new.Value = Ü
        ü_new.Font = Arial
        ü_new.TextAlign = HorizontalAlignment.Center
        ü_new.Margin = Margin
        AddHandler ü_new.ValueChanged, AddressOf Value_changed
        Ziel.Controls.Add(ü_new, Index, 4)

        '----------------------------
        'NEW Button
        '----------------------------
        bu_new.Tag = Index
        ' Because + binds tighter than &, Index.ToString + 1 is added numerically first: Index 0
        ' gives "Edit 1" and Index 9 gives "Edit 10".
        bu_new.Text = "Edit " & Index.ToString + 1
        bu_new.Width = 57
        bu_new.UseVisualStyleBackColor = True
        bu_new.AutoEllipsis = True
        bu_new.Font = Arial
        bu_new.Margin = Margin
        AddHandler bu_new.Click, AddressOf BClick
        Ziel.Controls.Add(bu_new, Index, 5)
        '---------------------------
        '---------------------------
        'Sperrung von h und ü wenn 0
        If ü_new.Value = 0 And h_new.Value = 0 Then
            ' This only greys the pair; otherwise the controls keep their default colour, and
            ' Value_changed switches them back to white later.
            h_new.BackColor = System.Drawing.Color.LightGray
            ü_new.BackColor = System.Drawing.Color.LightGray
        End If
        '---------------------------
        '---------------------------
        'Calling the tooltips
        TOOLTIP.SetToolTip(r_new, Text_Set.Tooltiptexte(0))
        ' Tooltip texts are picked by row, from index 0 for R through 5 for the button.
        TOOLTIP.SetToolTip(g_new, Text_Set.Tooltiptexte(1))
        TOOLTIP.SetToolTip(b_new, Text_Set.Tooltiptexte(2))
        TOOLTIP.SetToolTip(h_new, Text_Set.Tooltiptexte(3))
        TOOLTIP.SetToolTip(ü_new, Text_Set.Tooltiptexte(4))
        TOOLTIP.SetToolTip(bu_new, Text_Set.Tooltiptexte(5))

        '----------------------------
        'Schreiben auf das Array PRG1(0 - 4, 0 - 9)
        '----------------------------
        If tag2 = 1 Then Main.PRG1(0, CInt(r_new.Tag)) = Convert.ToByte(r_new.Value)
        ' The array row is the channel (0 for R up to 4 for Ü) and the column is the step Tag; for
        ' example, PRGNR 1, Index 3 and G 100 store PRG1(1, 3) = 100.
        If tag2 = 1 Then Main.PRG1(1, CInt(g_new.Tag)) = Convert.ToByte(g_new.Value)
        If tag2 = 1 Then Main.PRG1(2, CInt(b_new.Tag)) = Convert.ToByte(b_new.Value)
        If tag2 = 1 Then Main.PRG1(3, CInt(h_new.Tag)) = Convert.ToByte(h_new.Value)
        If tag2 = 1 Then Main.PRG1(4, CInt(ü_new.Tag)) = Convert.ToByte(ü_new.Value)
        '----------------------------
        'Schreiben auf das Array PRG2(0 - 4, 0 - 9)
        '----------------------------
        If tag2 = 2 Then Main.PRG2(0, CInt(r_new.Tag)) = Convert.ToByte(r_new.Value)
        If tag2 = 2 Then Main.PRG2(1, CInt(g_new.Tag)) = Convert.ToByte(g_new.Value)
        If tag2 = 2 Then Main.PRG2(2, CInt(b_new.Tag)) = Convert.ToByte(b_new.Value)
        If tag2 = 2 Then Main.PRG2(3, CInt(h_new.Tag)) = Convert.ToByte(h_new.Value)
        If tag2 = 2 Then Main.PRG2(4, CInt(ü_new.Tag)) = Convert.ToByte(ü_new.Value)


    End Sub
    ''' <summary>
    ''' Shared handler for all five controls of this step; whichever one changed, it rewrites all
    ''' five array entries for this column, so the column matches the controls after each change.
    ''' </summary>
    Public Sub Value_changed()
        If tag2 = 1 Then Main.PRG1(0, CInt(r_new.Tag)) = Convert.ToByte(r_new.Value)
        If tag2 = 1 Then Main.PRG1(1, CInt(g_new.Tag)) = Convert.ToByte(g_new.Value)
        If tag2 = 1 Then Main.PRG1(2, CInt(b_new.Tag)) = Convert.ToByte(b_new.Value)
        If tag2 = 1 Then Main.PRG1(3, CInt(h_new.Tag)) = Convert.ToByte(h_new.Value)
        If tag2 = 1 Then Main.PRG1(4, CInt(ü_new.Tag)) = Convert.ToByte(ü_new.Value)
        '----------------------------
        'Schreiben auf das Array PRG2(0 - 4, 0 - 9)
        '----------------------------
        If tag2 = 2 Then Main.PRG2(0, CInt(r_new.Tag)) = Convert.ToByte(r_new.Value)
        If tag2 = 2 Then Main.PRG2(1, CInt(g_new.Tag)) = Convert.ToByte(g_new.Value)
        If tag2 = 2 Then Main.PRG2(2, CInt(b_new.Tag)) = Convert.ToByte(b_new.Value)
        If tag2 = 2 Then Main.PRG2(3, CInt(h_new.Tag)) = Convert.ToByte(h_new.Value)
        If tag2 = 2 Then Main.PRG2(4, CInt(ü_new.Tag)) = Convert.ToByte(ü_new.Value)
        'Ergänzungen für h und ü wenn 0
        If h_new.Value = 0 And ü_new.Value = 0 Then
            ' H and Ü both at zero grey the pair; a non-zero value in either restores white to
            ' both, for example H 0 and Ü 5 turn both white.
            h_new.BackColor = System.Drawing.Color.LightGray
            ü_new.BackColor = System.Drawing.Color.LightGray
        ElseIf h_new.Value <> 0 Or ü_new.Value <> 0 Then
            h_new.BackColor = System.Drawing.Color.White
            ü_new.BackColor = System.Drawing.Color.White
        End If
    End Sub


    ''' <summary>
    ''' Loads this step's values into the shared RGBundZeit_Wahl dialog and shows it modally, so the
    ''' code below runs only after the dialog closes.
    ''' </summary>
    Public Sub BClick()
        With RGBundZeit_Wahl
            .R_NumericUpDown.Value = r_new.Value
            .G_NumericUpDown.Value = g_new.Value
            .B_NumericUpDown.Value = b_new.Value
            .H_NumericUpDown.Value = h_new.Value
            .Ü_NumericUpDown.Value = ü_new.Value
            .ShowDialog()
        End With
        ' Only OK copies values back; assigning Value fires ValueChanged for each control whose
        ' value actually changes, so Value_changed updates the array and the grey state, while
        ' Cancel leaves everything unchanged.
        If RGBundZeit_Wahl.DialogResult = Windows.Forms.DialogResult.OK Then
            r_new.Value = RGBundZeit_Wahl.R_NumericUpDown.Value
            g_new.Value = RGBundZeit_Wahl.G_NumericUpDown.Value
            b_new.Value = RGBundZeit_Wahl.B_NumericUpDown.Value
            h_new.Value = RGBundZeit_Wahl.H_NumericUpDown.Value
            ü_new.Value = RGBundZeit_Wahl.Ü_NumericUpDown.Value
        End If
    End Sub
End Class
