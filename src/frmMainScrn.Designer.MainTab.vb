Partial Class frmMainScrn
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeMainTab()
        '
        'cmbTX_RAN_9
        '
        Me.cmbTX_RAN_9.TabIndex = 29
        '
        'cmbTX_RAN_8
        '
        Me.cmbTX_RAN_8.AccessibleName = ""
        ' DropDownList stops the user from typing free text, so this combo can only hold one of
        ' the listed strings and never a value outside 0 to 63.
        Me.cmbTX_RAN_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_RAN_8.FormattingEnabled = True
        ' The 64 strings run "0" to "63" in order, so SelectedIndex equals the number shown (index
        ' 17 holds "17"). Items are strings: SelectedItem yields "17", not an integer, so a reader
        ' must parse it or use SelectedIndex. No item is selected here, so SelectedIndex is -1
        ' right after this runs.
        Me.cmbTX_RAN_8.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        ' The grid places TX combos at X 120 and RX combos at X 51, with rows 29 px apart from Y
        ' 25. Row n therefore sits at Y 25 + 29n; row 8 gives 25 + 232 = 257.
        Me.cmbTX_RAN_8.Location = New System.Drawing.Point(120, 257)
        Me.cmbTX_RAN_8.Name = "cmbTX_RAN_8"
        ' With a 23 px height on a 29 px row pitch, rows have a 6 px gap. The RX column ends at 51
        ' + 62 = 113, which leaves 7 px before the TX column at 120.
        Me.cmbTX_RAN_8.Size = New System.Drawing.Size(62, 23)
        ' Tab order runs row by row: pair checkbox, then RX, then TX. For rows 3 to 9 that is 3n,
        ' 3n + 1 and 3n + 2, so row 8 gets 24, 25 and 26.
        Me.cmbTX_RAN_8.TabIndex = 26
        '
        'cmbRX_RAN_9
        '
        Me.cmbRX_RAN_9.AccessibleName = ""
        ' Same restriction as the TX combos: only listed values can be chosen, so reading code
        ' never has to reject typed text.
        Me.cmbRX_RAN_9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_RAN_9.FormattingEnabled = True
        ' Each AddRange call builds its own array. Adding or removing items in one combo's list
        ' leaves every other combo's list as it is.
        Me.cmbRX_RAN_9.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        ' Row 9 is the last row: 25 + 29 × 9 = 286, so the grid's combos end at 286 + 23 = 309.
        Me.cmbRX_RAN_9.Location = New System.Drawing.Point(51, 286)
        Me.cmbRX_RAN_9.Name = "cmbRX_RAN_9"
        Me.cmbRX_RAN_9.Size = New System.Drawing.Size(62, 23)
        ' RX 28 comes before TX 29, which is set at the top of this method, so Tab moves left to
        ' right across the last row as it does on every other row.
        Me.cmbRX_RAN_9.TabIndex = 28
        '
        'cmbRX_RAN_8
        '
        Me.cmbRX_RAN_8.AccessibleName = ""
        Me.cmbRX_RAN_8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_RAN_8.FormattingEnabled = True
        Me.cmbRX_RAN_8.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        ' The RX column keeps X 51 on every row, so only Y changes between rows. A new row would
        ' need Y 25 + 29n to line up.
        Me.cmbRX_RAN_8.Location = New System.Drawing.Point(51, 257)
        Me.cmbRX_RAN_8.Name = "cmbRX_RAN_8"
        Me.cmbRX_RAN_8.Size = New System.Drawing.Size(62, 23)
        ' Row 8's RX stop is 3 × 8 + 1 = 25, between its checkbox (24) and its TX combo (26).
        Me.cmbRX_RAN_8.TabIndex = 25
        '
        'cmbTX_RAN_7
        '
        Me.cmbTX_RAN_7.AccessibleName = ""
        Me.cmbTX_RAN_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_RAN_7.FormattingEnabled = True
        ' The list is the same 0 to 63 range as the RX combo on this row, so a matching RX and TX
        ' pair can hold equal values.
        Me.cmbTX_RAN_7.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        ' Row 7 is at Y 25 + 29 × 7 = 228.
        Me.cmbTX_RAN_7.Location = New System.Drawing.Point(120, 228)
        Me.cmbTX_RAN_7.Name = "cmbTX_RAN_7"
        Me.cmbTX_RAN_7.Size = New System.Drawing.Size(62, 23)
        ' Row 7's TX stop is 3 × 7 + 2 = 23.
        Me.cmbTX_RAN_7.TabIndex = 23
        '
        'cmbRX_RAN_7
        '
        Me.cmbRX_RAN_7.AccessibleName = ""
        ' Both columns use the same style, so RX and TX selections follow the same rules.
        Me.cmbRX_RAN_7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_RAN_7.FormattingEnabled = True
        Me.cmbRX_RAN_7.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        Me.cmbRX_RAN_7.Location = New System.Drawing.Point(51, 228)
        Me.cmbRX_RAN_7.Name = "cmbRX_RAN_7"
        Me.cmbRX_RAN_7.Size = New System.Drawing.Size(62, 23)
        ' Row 7's RX stop is 3 × 7 + 1 = 22, right after checkbox 21.
        Me.cmbRX_RAN_7.TabIndex = 22
        '
        'cmbTX_RAN_6
        '
        Me.cmbTX_RAN_6.AccessibleName = ""
        Me.cmbTX_RAN_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_RAN_6.FormattingEnabled = True
        Me.cmbTX_RAN_6.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        ' Row 6 is at Y 25 + 29 × 6 = 199.
        Me.cmbTX_RAN_6.Location = New System.Drawing.Point(120, 199)
        Me.cmbTX_RAN_6.Name = "cmbTX_RAN_6"
        Me.cmbTX_RAN_6.Size = New System.Drawing.Size(62, 23)
        ' Row 6's TX stop is 3 × 6 + 2 = 20.
        Me.cmbTX_RAN_6.TabIndex = 20
        '
        'cmbRX_RAN_6
        '
        Me.cmbRX_RAN_6.AccessibleName = ""
        Me.cmbRX_RAN_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_RAN_6.FormattingEnabled = True
        Me.cmbRX_RAN_6.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        Me.cmbRX_RAN_6.Location = New System.Drawing.Point(51, 199)
        Me.cmbRX_RAN_6.Name = "cmbRX_RAN_6"
        Me.cmbRX_RAN_6.Size = New System.Drawing.Size(62, 23)
        ' Row 6's RX stop is 19, following checkbox 18.
        Me.cmbRX_RAN_6.TabIndex = 19
        '
        'cmbTX_RAN_5
        '
        Me.cmbTX_RAN_5.AccessibleName = ""
        Me.cmbTX_RAN_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_RAN_5.FormattingEnabled = True
        Me.cmbTX_RAN_5.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        ' Row 5 is at Y 25 + 29 × 5 = 170.
        Me.cmbTX_RAN_5.Location = New System.Drawing.Point(120, 170)
        Me.cmbTX_RAN_5.Name = "cmbTX_RAN_5"
        Me.cmbTX_RAN_5.Size = New System.Drawing.Size(62, 23)
        ' Row 5's TX stop is 17 = 3 × 5 + 2.
        Me.cmbTX_RAN_5.TabIndex = 17
        '
        'cmbRX_RAN_5
        '
        Me.cmbRX_RAN_5.AccessibleName = ""
        Me.cmbRX_RAN_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_RAN_5.FormattingEnabled = True
        Me.cmbRX_RAN_5.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        Me.cmbRX_RAN_5.Location = New System.Drawing.Point(51, 170)
        Me.cmbRX_RAN_5.Name = "cmbRX_RAN_5"
        Me.cmbRX_RAN_5.Size = New System.Drawing.Size(62, 23)
        ' Row 5's RX stop is 16, following checkbox 15.
        Me.cmbRX_RAN_5.TabIndex = 16
        '
        'cmbTX_RAN_4
        '
        Me.cmbTX_RAN_4.AccessibleName = ""
        Me.cmbTX_RAN_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_RAN_4.FormattingEnabled = True
        Me.cmbTX_RAN_4.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        ' Row 4 is at Y 25 + 29 × 4 = 141.
        Me.cmbTX_RAN_4.Location = New System.Drawing.Point(120, 141)
        Me.cmbTX_RAN_4.Name = "cmbTX_RAN_4"
        Me.cmbTX_RAN_4.Size = New System.Drawing.Size(62, 23)
        ' Row 4's TX stop is 14 = 3 × 4 + 2.
        Me.cmbTX_RAN_4.TabIndex = 14
        '
        'cmbRX_RAN_4
        '
        Me.cmbRX_RAN_4.AccessibleName = ""
        Me.cmbRX_RAN_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_RAN_4.FormattingEnabled = True
        Me.cmbRX_RAN_4.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        Me.cmbRX_RAN_4.Location = New System.Drawing.Point(51, 141)
        Me.cmbRX_RAN_4.Name = "cmbRX_RAN_4"
        Me.cmbRX_RAN_4.Size = New System.Drawing.Size(62, 23)
        ' Row 4's RX stop is 13, following checkbox 12.
        Me.cmbRX_RAN_4.TabIndex = 13
        '
        'cmbTX_RAN_3
        '
        Me.cmbTX_RAN_3.AccessibleName = ""
        Me.cmbTX_RAN_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_RAN_3.FormattingEnabled = True
        Me.cmbTX_RAN_3.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        ' Row 3 is at Y 25 + 29 × 3 = 112.
        Me.cmbTX_RAN_3.Location = New System.Drawing.Point(120, 112)
        Me.cmbTX_RAN_3.Name = "cmbTX_RAN_3"
        Me.cmbTX_RAN_3.Size = New System.Drawing.Size(62, 23)
        ' Row 3's TX stop is 11, the last of checkbox 9, RX 10 and TX 11.
        Me.cmbTX_RAN_3.TabIndex = 11
        '
        'cmbRX_RAN_3
        '
        Me.cmbRX_RAN_3.AccessibleName = ""
        Me.cmbRX_RAN_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_RAN_3.FormattingEnabled = True
        Me.cmbRX_RAN_3.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        Me.cmbRX_RAN_3.Location = New System.Drawing.Point(51, 112)
        Me.cmbRX_RAN_3.Name = "cmbRX_RAN_3"
        Me.cmbRX_RAN_3.Size = New System.Drawing.Size(62, 23)
        Me.cmbRX_RAN_3.TabIndex = 10
        '
        'cmbRX_RAN_0
        '
        Me.cmbRX_RAN_0.AccessibleName = ""
        ' Row 0 is the base row of the grid and the only one with no pair checkbox.
        Me.cmbRX_RAN_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_RAN_0.FormattingEnabled = True
        Me.cmbRX_RAN_0.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        ' Y 25 is the grid's starting row; the RX and TX headers sit above it at Y 2.
        Me.cmbRX_RAN_0.Location = New System.Drawing.Point(51, 25)
        Me.cmbRX_RAN_0.Name = "cmbRX_RAN_0"
        Me.cmbRX_RAN_0.Size = New System.Drawing.Size(62, 23)
        ' TabIndex 0 makes row 0's RX combo the first stop. Row 0 has no checkbox, so its two
        ' combos take 0 and 1, and row 1's checkbox starts at 2.
        Me.cmbRX_RAN_0.TabIndex = 0
        '
        'cmbTX_RAN_2
        '
        Me.cmbTX_RAN_2.AccessibleName = ""
        Me.cmbTX_RAN_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_RAN_2.FormattingEnabled = True
        Me.cmbTX_RAN_2.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        ' Row 2 is at Y 25 + 29 × 2 = 83.
        Me.cmbTX_RAN_2.Location = New System.Drawing.Point(120, 83)
        Me.cmbTX_RAN_2.Name = "cmbTX_RAN_2"
        Me.cmbTX_RAN_2.Size = New System.Drawing.Size(62, 23)
        ' Row 2's tab stops run checkbox 5, RX 6, TX 7.
        Me.cmbTX_RAN_2.TabIndex = 7
        '
        'cmbRX_RAN_2
        '
        Me.cmbRX_RAN_2.AccessibleName = ""
        Me.cmbRX_RAN_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_RAN_2.FormattingEnabled = True
        Me.cmbRX_RAN_2.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        Me.cmbRX_RAN_2.Location = New System.Drawing.Point(51, 83)
        Me.cmbRX_RAN_2.Name = "cmbRX_RAN_2"
        Me.cmbRX_RAN_2.Size = New System.Drawing.Size(62, 23)
        Me.cmbRX_RAN_2.TabIndex = 6
        '
        'chkFilterPair_9
        '
        Me.chkFilterPair_9.Anchor = System.Windows.Forms.AnchorStyles.Right
        ' AutoSize sets the width from the text. The two-digit "10" needs 40 px, while the
        ' one-digit checkboxes get 33.
        Me.chkFilterPair_9.AutoSize = True
        ' Y 287 sits one pixel below the row's combos at 286, placing the 19 px checkbox inside
        ' the 23 px row band.
        Me.chkFilterPair_9.Location = New System.Drawing.Point(4, 287)
        Me.chkFilterPair_9.Name = "chkFilterPair_9"
        Me.chkFilterPair_9.Size = New System.Drawing.Size(40, 19)
        Me.chkFilterPair_9.TabIndex = 27
        ' Each checkbox shows its suffix plus one, so chkFilterPair_9 reads "10". Code that maps a
        ' displayed pair number to these controls must subtract 1.
        Me.chkFilterPair_9.Text = "10"
        Me.chkFilterPair_9.UseVisualStyleBackColor = True
        '
        'chkFilterPair_8
        '
        Me.chkFilterPair_8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkFilterPair_8.AutoSize = True
        ' Y 258 is row 8's combo position (257) plus one, the same offset every pair checkbox
        ' uses.
        Me.chkFilterPair_8.Location = New System.Drawing.Point(4, 258)
        Me.chkFilterPair_8.Name = "chkFilterPair_8"
        Me.chkFilterPair_8.Size = New System.Drawing.Size(33, 19)
        Me.chkFilterPair_8.TabIndex = 24
        ' Pair number 9 belongs to suffix 8, following the one-based display rule.
        Me.chkFilterPair_8.Text = "9"
        Me.chkFilterPair_8.UseVisualStyleBackColor = True
        '
        'chkFilterPair_7
        '
        Me.chkFilterPair_7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkFilterPair_7.AutoSize = True
        Me.chkFilterPair_7.Location = New System.Drawing.Point(4, 229)
        Me.chkFilterPair_7.Name = "chkFilterPair_7"
        Me.chkFilterPair_7.Size = New System.Drawing.Size(33, 19)
        Me.chkFilterPair_7.TabIndex = 21
        ' Row 7's checkbox is at 3 × 7 = 21, so the focus reaches it before that row's combos.
        Me.chkFilterPair_7.Text = "8"
        Me.chkFilterPair_7.UseVisualStyleBackColor = True
        '
        'chkFilterPair_6
        '
        Me.chkFilterPair_6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkFilterPair_6.AutoSize = True
        Me.chkFilterPair_6.Location = New System.Drawing.Point(4, 200)
        Me.chkFilterPair_6.Name = "chkFilterPair_6"
        Me.chkFilterPair_6.Size = New System.Drawing.Size(33, 19)
        Me.chkFilterPair_6.TabIndex = 18
        ' Suffix 6 displays "7".
        Me.chkFilterPair_6.Text = "7"
        Me.chkFilterPair_6.UseVisualStyleBackColor = True
        '
        'chkFilterPair_5
        '
        Me.chkFilterPair_5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkFilterPair_5.AutoSize = True
        Me.chkFilterPair_5.Location = New System.Drawing.Point(4, 171)
        Me.chkFilterPair_5.Name = "chkFilterPair_5"
        Me.chkFilterPair_5.Size = New System.Drawing.Size(33, 19)
        Me.chkFilterPair_5.TabIndex = 15
        Me.chkFilterPair_5.Text = "6"
        Me.chkFilterPair_5.UseVisualStyleBackColor = True
        '
        'chkFilterPair_4
        '
        Me.chkFilterPair_4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkFilterPair_4.AutoSize = True
        Me.chkFilterPair_4.Location = New System.Drawing.Point(4, 142)
        Me.chkFilterPair_4.Name = "chkFilterPair_4"
        Me.chkFilterPair_4.Size = New System.Drawing.Size(33, 19)
        Me.chkFilterPair_4.TabIndex = 12
        ' Suffix 4 displays "5".
        Me.chkFilterPair_4.Text = "5"
        Me.chkFilterPair_4.UseVisualStyleBackColor = True
        '
        'chkFilterPair_3
        '
        Me.chkFilterPair_3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkFilterPair_3.AutoSize = True
        Me.chkFilterPair_3.Location = New System.Drawing.Point(4, 113)
        Me.chkFilterPair_3.Name = "chkFilterPair_3"
        Me.chkFilterPair_3.Size = New System.Drawing.Size(33, 19)
        Me.chkFilterPair_3.TabIndex = 9
        ' Row 3 is where the tab pattern settles to 3n for the checkbox: 3 × 3 = 9.
        Me.chkFilterPair_3.Text = "4"
        Me.chkFilterPair_3.UseVisualStyleBackColor = True
        '
        'chkFilterPair_2
        '
        Me.chkFilterPair_2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkFilterPair_2.AutoSize = True
        Me.chkFilterPair_2.Location = New System.Drawing.Point(4, 84)
        Me.chkFilterPair_2.Name = "chkFilterPair_2"
        Me.chkFilterPair_2.Size = New System.Drawing.Size(33, 19)
        Me.chkFilterPair_2.TabIndex = 5
        ' Suffix 2 displays "3", and its TabIndex 5 sits before row 2's combos at 6 and 7.
        Me.chkFilterPair_2.Text = "3"
        Me.chkFilterPair_2.UseVisualStyleBackColor = True
        '
        'chkFilterPair_1
        '
        Me.chkFilterPair_1.AccessibleName = ""
        Me.chkFilterPair_1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkFilterPair_1.AutoSize = True
        ' Y 55 is row 1's combo position (54) plus one.
        Me.chkFilterPair_1.Location = New System.Drawing.Point(4, 55)
        Me.chkFilterPair_1.Name = "chkFilterPair_1"
        Me.chkFilterPair_1.Size = New System.Drawing.Size(33, 19)
        ' TabIndex 2 follows row 0's two combos, so the focus goes from row 0's TX combo straight
        ' to this first checkbox.
        Me.chkFilterPair_1.TabIndex = 2
        ' "2" is the lowest number on any checkbox; pair 1 is labelled by Label12 instead.
        Me.chkFilterPair_1.Text = "2"
        Me.chkFilterPair_1.UseVisualStyleBackColor = True
        '
        'cmbTX_RAN_1
        '
        Me.cmbTX_RAN_1.AccessibleName = ""
        Me.cmbTX_RAN_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_RAN_1.FormattingEnabled = True
        ' Same fixed 64-item range; SelectedIndex and displayed value match here as in every other
        ' RAN combo.
        Me.cmbTX_RAN_1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        Me.cmbTX_RAN_1.Location = New System.Drawing.Point(120, 54)
        Me.cmbTX_RAN_1.Name = "cmbTX_RAN_1"
        Me.cmbTX_RAN_1.Size = New System.Drawing.Size(62, 23)
        Me.cmbTX_RAN_1.TabIndex = 4
        '
        'cmbTX_RAN_0
        '
        Me.cmbTX_RAN_0.AccessibleName = ""
        Me.cmbTX_RAN_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTX_RAN_0.FormattingEnabled = True
        Me.cmbTX_RAN_0.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        Me.cmbTX_RAN_0.Location = New System.Drawing.Point(120, 25)
        Me.cmbTX_RAN_0.Name = "cmbTX_RAN_0"
        Me.cmbTX_RAN_0.Size = New System.Drawing.Size(62, 23)
        ' TX stop 1 pairs with RX stop 0 on row 0.
        Me.cmbTX_RAN_0.TabIndex = 1
        '
        'cmbRX_RAN_1
        '
        Me.cmbRX_RAN_1.AccessibleName = ""
        Me.cmbRX_RAN_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRX_RAN_1.FormattingEnabled = True
        Me.cmbRX_RAN_1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        Me.cmbRX_RAN_1.Location = New System.Drawing.Point(51, 54)
        Me.cmbRX_RAN_1.Name = "cmbRX_RAN_1"
        Me.cmbRX_RAN_1.Size = New System.Drawing.Size(62, 23)
        ' Row 1's RX stop is 3, between checkbox 2 and TX 4.
        Me.cmbRX_RAN_1.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.AutoSize = True
        ' X 56 centres the 52 px header over the 62 px RX column: 51 + (62 − 52) / 2 = 56.
        Me.Label5.Location = New System.Drawing.Point(56, 2)
        Me.Label5.Name = "Label5"
        ' The 2 px top padding adds to the 15 px text height, giving 17, and moves the text down
        ' toward the combos.
        Me.Label5.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label5.Size = New System.Drawing.Size(52, 17)
        ' Labels cannot take focus, so sharing TabIndex 0 with cmbRX_RAN_0 does not change which
        ' control Tab reaches first.
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "RX RAN"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label10.AutoSize = True
        ' X 126 centres the 50 px header over the TX column: 120 + (62 − 50) / 2 = 126.
        Me.Label10.Location = New System.Drawing.Point(126, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Label10.Size = New System.Drawing.Size(50, 17)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "TX RAN"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        ' Dock Bottom lets layout override Location, so the stored (4, 6) is simply where docking
        ' put the label. "Pairs" stays at the bottom of its space, near the header row's lower
        ' edge.
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label11.Location = New System.Drawing.Point(4, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Pairs"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label12.AutoSize = True
        ' The explicit 9 pt regular font matches lblSerialNumber1 rather than relying on the
        ' inherited font. The final argument is character set 0.
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(19, 28)
        Me.Label12.Name = "Label12"
        ' The 11 px right padding keeps the "1" off the right edge. With AutoSize, the width
        ' becomes text plus padding: 25 px here.
        Me.Label12.Padding = New System.Windows.Forms.Padding(0, 0, 11, 0)
        ' The right edge is 19 + 25 = 44, the same as chkFilterPair_9's 4 + 40, so the two
        ' right-anchored items in the pair column end together.
        Me.Label12.Size = New System.Drawing.Size(25, 15)
        Me.Label12.TabIndex = 185
        ' Row 0 gets this plain numeral in place of a checkbox, which keeps the one-based
        ' numbering 1 to 10 down the column.
        Me.Label12.Text = "1"
        '
        'cbRepeatAll
        '
        Me.cbRepeatAll.AutoSize = True
        Me.cbRepeatAll.Location = New System.Drawing.Point(10, 31)
        Me.cbRepeatAll.Name = "cbRepeatAll"
        Me.cbRepeatAll.Size = New System.Drawing.Size(160, 19)
        Me.cbRepeatAll.TabIndex = 0
        ' The checkbox text describes a repeat-everything option; how it interacts with the
        ' per-pair RAN grid depends on the code that reads it.
        Me.cbRepeatAll.Text = "Repeat ALL NXDN traffic"
        Me.cbRepeatAll.UseVisualStyleBackColor = True
        '
        'rtbCustID
        '
        Me.rtbCustID.AccessibleName = "rtbCustID"
        Me.rtbCustID.Location = New System.Drawing.Point(111, 35)
        ' MaxLength caps what the user can type or paste at 35 characters; longer pasted text is
        ' cut off at the limit.
        Me.rtbCustID.MaxLength = 35
        Me.rtbCustID.Name = "rtbCustID"
        Me.rtbCustID.Size = New System.Drawing.Size(272, 21)
        Me.rtbCustID.TabIndex = 0
        ' The field starts empty, so code reading it must handle an empty string.
        Me.rtbCustID.Text = ""
        '
        'rtbRxFreq
        '
        Me.rtbRxFreq.AccessibleName = "rtbRxFreq"
        Me.rtbRxFreq.Location = New System.Drawing.Point(238, 87)
        ' Frequency entry is limited to 10 characters; anything longer that is typed or pasted is
        ' truncated at 10.
        Me.rtbRxFreq.MaxLength = 10
        Me.rtbRxFreq.Name = "rtbRxFreq"
        Me.rtbRxFreq.Size = New System.Drawing.Size(99, 20)
        ' TX is at Y 64 with TabIndex 1 and RX is at Y 87 with TabIndex 2, so Tab order follows
        ' the on-screen order, TX first.
        Me.rtbRxFreq.TabIndex = 2
        Me.rtbRxFreq.Text = ""
        '
        'rtbTxFreq
        '
        Me.rtbTxFreq.AccessibleName = "rtbTxFreq"
        ' The TX field sits above the RX field, 23 px apart, in the same 99 px wide column at X
        ' 238.
        Me.rtbTxFreq.Location = New System.Drawing.Point(238, 64)
        Me.rtbTxFreq.MaxLength = 10
        Me.rtbTxFreq.Name = "rtbTxFreq"
        Me.rtbTxFreq.Size = New System.Drawing.Size(99, 20)
        Me.rtbTxFreq.TabIndex = 1
        Me.rtbTxFreq.Text = ""
        '
        'lblSerialNumber1
        '
        Me.lblSerialNumber1.AutoSize = True
        ' Same explicit 9 pt font as Label12, so both render the same regardless of the parent's
        ' font.
        Me.lblSerialNumber1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialNumber1.Location = New System.Drawing.Point(6, 14)
        Me.lblSerialNumber1.Name = "lblSerialNumber1"
        Me.lblSerialNumber1.Size = New System.Drawing.Size(87, 15)
        Me.lblSerialNumber1.TabIndex = 112
        Me.lblSerialNumber1.Text = "Serial Number"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnRecPlay)
        Me.GroupBox1.Controls.Add(Me.chkVoiceMsgs)
        ' gbTXIDs is nested inside GroupBox1, so moving or hiding GroupBox1 carries the whole TX
        ' ID group with it.
        Me.GroupBox1.Controls.Add(Me.gbTXIDs)
        Me.GroupBox1.Controls.Add(Me.btnSendMorseCode)
        Me.GroupBox1.Controls.Add(Me.LblTXTimeOutTimerUnits)
        Me.GroupBox1.Controls.Add(Me.LblMorseCodeID)
        Me.GroupBox1.Controls.Add(Me.LblIDTXInterval)
        Me.GroupBox1.Controls.Add(Me.LblIDTXIntervalUnits)
        Me.GroupBox1.Controls.Add(Me.LblTXTimeOutTimer)
        Me.GroupBox1.Controls.Add(Me.rtbMorseCodeID)
        Me.GroupBox1.Controls.Add(Me.rtbTXTimeOutTimer)
        Me.GroupBox1.Controls.Add(Me.rtbIDTXInterval)
        ' The box spans Y 115 to 115 + 320 = 435 in its parent.
        Me.GroupBox1.Location = New System.Drawing.Point(0, 115)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(377, 320)
        Me.GroupBox1.TabIndex = 88
        ' The GroupBox itself is not a tab stop: Tab goes into its children in their own TabIndex
        ' order, and its TabIndex 88 only places it among its siblings.
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Features and Options"
        '
        'btnRecPlay
        '
        Me.btnRecPlay.Location = New System.Drawing.Point(281, 98)
        Me.btnRecPlay.Name = "btnRecPlay"
        Me.btnRecPlay.Size = New System.Drawing.Size(90, 28)
        Me.btnRecPlay.TabIndex = 5
        Me.btnRecPlay.Text = "Record/Play"
        Me.btnRecPlay.UseVisualStyleBackColor = True
        '
        'chkVoiceMsgs
        '
        Me.chkVoiceMsgs.AutoSize = True
        ' Y 103 lines up the checkbox with the button: the checkbox centre is 103 + 19 / 2 ≈ 112
        ' and the button centre is 98 + 28 / 2 = 112.
        Me.chkVoiceMsgs.Location = New System.Drawing.Point(9, 103)
        Me.chkVoiceMsgs.Name = "chkVoiceMsgs"
        Me.chkVoiceMsgs.Size = New System.Drawing.Size(184, 19)
        ' Tab goes from this checkbox (4) to the Record/Play button (5).
        Me.chkVoiceMsgs.TabIndex = 4
        Me.chkVoiceMsgs.Text = "Low Voltage Warning Enable"
        Me.chkVoiceMsgs.UseVisualStyleBackColor = True
        '
        'gbTXIDs
        '
        Me.gbTXIDs.Controls.Add(Me.lblCallType)
        Me.gbTXIDs.Controls.Add(Me.cmbTXRAN)
        ' rbID and rbGrp share the gbTXIDs container, so with default auto-check they act as one
        ' exclusive pair: checking one clears the other. Moving either one to a different
        ' container would break that link.
        Me.gbTXIDs.Controls.Add(Me.rbID)
        Me.gbTXIDs.Controls.Add(Me.rbGrp)
        Me.gbTXIDs.Controls.Add(Me.rtbDESTID)
        Me.gbTXIDs.Controls.Add(Me.Label45)
        Me.gbTXIDs.Controls.Add(Me.lblSUID)
        Me.gbTXIDs.Controls.Add(Me.Label43)
        Me.gbTXIDs.Controls.Add(Me.rtbGenUnitID)
        ' Relative to GroupBox1, the group spans Y 132 to 132 + 135 = 267, inside GroupBox1's 320
        ' px height.
        Me.gbTXIDs.Location = New System.Drawing.Point(0, 132)
        Me.gbTXIDs.Name = "gbTXIDs"
        Me.gbTXIDs.Size = New System.Drawing.Size(377, 135)
        Me.gbTXIDs.TabIndex = 93
        Me.gbTXIDs.TabStop = False
        ' The caption begins with a space, which shifts the text slightly right of the frame's
        ' notch.
        Me.gbTXIDs.Text = " Repeater's TX ID's"
        '
        'lblCallType
        '
        Me.lblCallType.AutoSize = True
        ' Y 110 puts the Call Type label on the same line as rbID at Y 108, marking that row as
        ' the call-type choice.
        Me.lblCallType.Location = New System.Drawing.Point(6, 110)
        Me.lblCallType.Name = "lblCallType"
        Me.lblCallType.Size = New System.Drawing.Size(57, 15)
        ' A label's TabIndex does not make it a focus stop, so 198 has no effect on tabbing among
        ' the group's inputs.
        Me.lblCallType.TabIndex = 198
        Me.lblCallType.Text = "Call Type"
        '
        'cmbTXRAN
        '
        Me.cmbTXRAN.AccessibleName = ""
        ' Same DropDownList restriction and 0 to 63 range as the grid combos, so SelectedIndex
        ' again equals the shown value.
        Me.cmbTXRAN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTXRAN.FormattingEnabled = True
        Me.cmbTXRAN.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63"})
        Me.cmbTXRAN.Location = New System.Drawing.Point(165, 44)
        Me.cmbTXRAN.Name = "cmbTXRAN"
        ' At 59 px this combo is 3 px narrower than the 62 px grid combos.
        Me.cmbTXRAN.Size = New System.Drawing.Size(59, 23)
        Me.cmbTXRAN.TabIndex = 1
        '
        'rbID
        '
        Me.rbID.AutoSize = True
        ' rbID sits 2 px above lblCallType, which centres the 19 px radio against the 15 px label.
        Me.rbID.Location = New System.Drawing.Point(238, 108)
        Me.rbID.Name = "rbID"
        Me.rbID.Size = New System.Drawing.Size(77, 19)
        ' TabIndex 4 places rbID after cmbTXRAN (1) within gbTXIDs. Neither Text nor Checked is
        ' set for it in this setup.
        Me.rbID.TabIndex = 4
    End Sub

End Class
