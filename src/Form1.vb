''' <summary>
''' Computes forecast error measures from pairs of numbers in DataGridView1, where column 0 holds
''' the actual value and column 1 the forecast, and fills the grid by drag-and-drop, a right-click
''' menu or Ctrl+V. Button1 adds the E and PE columns, writes per-row errors, appends a red totals
''' row and sets the result labels, which Button3 copies into DataGridView2 and Button2 resets. The
''' three paste paths split the text into entries and place them in the same way: into column 0,
''' into column 1 shifted down by an offset, or split on a tab into both columns. Button1 switches
''' off the grid's new-row placeholder and Button2 switches it back on, and the paste paths'
''' row-exists test counts that placeholder in Rows.Count.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Holds the context menu built on the last right-click, so that the next right-click can
    ''' dispose it before building a new one.
    ''' </summary>
    Dim ctxm As ContextMenuStrip
    ''' <summary>
    ''' Resets the form for new data by clearing every row and setting the result labels back to
    ''' "0". The E and PE columns stay, so Button1 does not add them again.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Turns the new-row placeholder back on after Button1 switched it off, so the user can
        ' type rows again.
        DataGridView1.AllowUserToAddRows = True
        DataGridView1.Rows.Clear()
        _ME.Text = "0"
        MPE.Text = "0"
        MAE.Text = "0"
        MAPE.Text = "0"
        _IE.Text = "0"
        ipw.Text = "0"
        Mape_dlaProg.Text = "0"
    End Sub

    ''' <summary>
    ''' Fills E (actual minus forecast) and PE (E divided by actual) for each row, appends a totals
    ''' row, then derives the means over rows that have both values. Example with rows 200/150 and
    ''' 100/150: E is 50 and -50, PE is 0.25 and -0.5, so ME is 0, MPE is "-12.5 %", MAE is 50 and
    ''' MAPE is "37.5 %".
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim E_z As Double = 0
        Dim PE As Double = 0
        Dim AE As Double = 0
        Dim APE As Double = 0
        Dim ilosc_E As Integer = 0
        Dim ilosc_PE As Integer = 0
        Dim niewygasle_prog As Integer = 0
        ' With the placeholder off, Rows.Count counts only real rows, so every loop below stops at
        ' data. The "Count - 2" bounds then skip only the totals row added further down.
        DataGridView1.AllowUserToAddRows = False
        ' Adds the E and PE columns only on the first run, while the grid still has just its two
        ' input columns. Later runs write into the same columns again.
        If DataGridView1.ColumnCount = 2 Then
            DataGridView1.ColumnCount = 4
            DataGridView1.Columns(2).Name = "E"
            DataGridView1.Columns(2).ReadOnly = True
            DataGridView1.Columns(3).Name = "PE"
            DataGridView1.Columns(3).ReadOnly = True
        End If
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            ' A row missing either value gets an empty E and adds nothing to E_z. The same test
            ' recurs below to pick the rows that have both values.
            If DataGridView1.Rows(i).Cells(1).Value = Nothing Or DataGridView1.Rows(i).Cells(0).Value = Nothing Then
                DataGridView1.Rows(i).Cells(2).Value = Nothing
            Else
                ' The sum and the cell both round to 14 decimals, so the E total matches the
                ' per-row cells.
                E_z += Math.Round(CDbl(DataGridView1.Rows(i).Cells(0).Value) - CDbl(DataGridView1.Rows(i).Cells(1).Value), 14)
                DataGridView1.Rows(i).Cells(2).Value = Math.Round(DataGridView1.Rows(i).Cells(0).Value - DataGridView1.Rows(i).Cells(1).Value, 14)
            End If
        Next
        For i2 As Integer = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i2).Cells(1).Value = Nothing Or DataGridView1.Rows(i2).Cells(0).Value = Nothing Then
                DataGridView1.Rows(i2).Cells(3).Value = Nothing
            Else
                ' PE is stored as a plain fraction for now, for example 50 / 200 = 0.25. It must
                ' stay numeric until the sum below has read it.
                DataGridView1.Rows(i2).Cells(3).Value = DataGridView1.Rows(i2).Cells(2).Value / DataGridView1.Rows(i2).Cells(0).Value
            End If
        Next
        ' Appends the totals row at the end. With the placeholder off, this row is always the last
        ' index.
        DataGridView1.Rows.Add()
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(2).Value = E_z
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(2).Style.BackColor = Color.Red
        ' Sums PE while the cells still hold fractions, before the next loop turns them into text.
        ' The new totals row's PE cell is still empty here, and empty cells add nothing.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            PE += DataGridView1.Rows(i).Cells(3).Value
        Next
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(3).Value = PE
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(3).Style.BackColor = Color.Red
        ' Turns each complete row's PE into a percentage string, for example 0.25 into "25 %", and
        ' colours it light blue. Incomplete rows stay empty, which the AE and APE loops rely on.
        For i3 As Integer = 0 To DataGridView1.Rows.Count - 2
            If DataGridView1.Rows(i3).Cells(1).Value = Nothing Or DataGridView1.Rows(i3).Cells(0).Value = Nothing Then
                DataGridView1.Rows(i3).Cells(3).Value = Nothing
            Else
                DataGridView1.Rows(i3).Cells(3).Value = (DataGridView1.Rows(i3).Cells(3).Value * 100).ToString & " " & "%"
                DataGridView1.Rows(i3).Cells(3).Style.BackColor = Color.LightBlue
            End If
        Next
        ' Counts the rows that have an actual value, whether or not they have a forecast. The
        ' count is only shown.
        For i8 As Integer = 0 To DataGridView1.Rows.Count - 2
            If DataGridView1.Rows(i8).Cells(0).Value = Nothing Then
                Continue For
            End If
            ilosc_E += 1
        Next
        _IE.Text = ilosc_E
        ' Counts the rows with both values. Every mean below divides by this count, so with no
        ' complete row the Double division shows NaN or infinity rather than throwing.
        For i10 As Integer = 0 To DataGridView1.Rows.Count - 2
            If DataGridView1.Rows(i10).Cells(1).Value = Nothing Or DataGridView1.Rows(i10).Cells(0).Value = Nothing Then
                Continue For
            End If
            ilosc_PE += 1
        Next
        ipw.Text = ilosc_PE
        ' ME is the mean signed error and MPE the mean of the PE fractions shown as a percentage.
        ' Positive errors can cancel negative ones, as 50 and -50 give 0.
        _ME.Text = (E_z / ilosc_PE)
        MPE.Text = ((PE / ilosc_PE) * 100).ToString & " " & "%"
        ' Adds the absolute E only for rows whose PE cell is filled, which the previous loops
        ' limited to rows with both values.
        For i4 As Integer = 0 To DataGridView1.Rows.Count - 2
            If DataGridView1.Rows(i4).Cells(3).Value = Nothing Then
                Continue For
            End If
            AE += Math.Abs(DataGridView1.Rows(i4).Cells(2).Value)
        Next
        MAE.Text = AE / ilosc_PE
        ' Recomputes |E / actual| from columns 2 and 0, because the PE column now holds percentage
        ' strings and not numbers.
        For i5 As Integer = 0 To DataGridView1.Rows.Count - 2
            If DataGridView1.Rows(i5).Cells(3).Value = Nothing Then
                Continue For
            End If
            APE += Math.Abs(DataGridView1.Rows(i5).Cells(2).Value / DataGridView1.Rows(i5).Cells(0).Value)
        Next
        MAPE.Text = ((APE / ilosc_PE) * 100).ToString & " " & "%"
        ' Counts the rows with no actual value, excluding the totals row. The next line uses this
        ' count to find the forecast row it divides by.
        For i6 As Integer = 0 To DataGridView1.Rows.Count - 2
            If DataGridView1.Rows(i6).Cells(0).Value = Nothing Then niewygasle_prog += 1
        Next
        ' Divides MAE by the forecast in row Count - niewygasle_prog - 1. That assumes the rows
        ' without an actual value sit together directly above the totals row, so this is the first
        ' forecast past the data. Example: 7 data rows, 3 forecast-only rows and the totals row
        ' make 11 rows, so row 11 - 3 - 1 = 7 is read; MAE 5 over a forecast of 250 shows "2 %".
        Mape_dlaProg.Text = (((AE / ilosc_PE) / DataGridView1.Rows(DataGridView1.Rows.Count - niewygasle_prog - 1).Cells(1).Value) * 100).ToString & " " & "%"
    End Sub

    ''' <summary>
    ''' Appends a row to DataGridView2 holding a running number and the current text of the five
    ''' result labels. The values are copied as displayed strings, including the " %" suffix.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        DataGridView2.Rows.Add()
        ' The running number is the grid's row count just after the add.
        DataGridView2.Rows(DataGridView2.Rows.Count - 1).Cells(0).Value = DataGridView2.Rows.Count
        DataGridView2.Rows(DataGridView2.Rows.Count - 1).Cells(1).Value = _ME.Text
        DataGridView2.Rows(DataGridView2.Rows.Count - 1).Cells(2).Value = MPE.Text
        DataGridView2.Rows(DataGridView2.Rows.Count - 1).Cells(3).Value = MAE.Text
        DataGridView2.Rows(DataGridView2.Rows.Count - 1).Cells(4).Value = MAPE.Text
        DataGridView2.Rows(DataGridView2.Rows.Count - 1).Cells(5).Value = Mape_dlaProg.Text
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the address with the system's default handler for web links.
        System.Diagnostics.Process.Start("http://www.forecast-tools.example")
    End Sub

    Private Sub DataGridView1_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles DataGridView1.DragEnter
        ' Only text data is accepted, so DragDrop can read the "Text" format without checking for
        ' it.
        If e.Data.GetDataPresent("Text") Then
            e.Effect = DragDropEffects.Copy ' Show the copy cursor. 
        Else
            e.Effect = DragDropEffects.None ' Show the no drop cursor.
        End If
    End Sub

    ''' <summary>
    ''' Treats the dropped text as one entry per line, as copied cells from a spreadsheet column
    ''' arrive. It then asks where to place the entries.
    ''' </summary>
    Private Sub DataGridView1_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles DataGridView1.DragDrop
        Dim fromXLS As String = e.Data.GetData("Text").ToString
        ' StringSplitOptions.None keeps empty entries, such as the one after a trailing newline.
        ' The placement loops below skip them but still advance the row index for them.
        Dim Lines As String() = fromXLS.Split(New String() {Environment.NewLine},
               StringSplitOptions.None)
        ' Keeps prompting until the answer is a number from 0 to 2. A cancelled or empty prompt
        ' returns "" and fails IsNumeric, so the prompt appears again.
        Do
            Dim choice As String = InputBox("W którą kolumnę chcesz wstawić nowe dane? " & vbCrLf & "0-pierwsza kolumna z lewej" & vbCrLf & "1-druga kolumna z lewej" & vbCrLf & "2-dwie kolumny." & vbCrLf)
            If IsNumeric(choice) = True Then
                If choice <> "" And CDbl(choice) >= 0 And CDbl(choice) <= 2 Then
                    If CDbl(choice) = 0 Then
                        Dim Columna As Int32 = Convert.ToInt32(choice)
                        For i As Int32 = 0 To Lines.Length - 1
                            If Lines(i) <> "" Then
                                ' Row i counts as existing when i is at most Count - 2, which
                                ' treats the last row as the new-row placeholder. Example: 3 data
                                ' rows plus the placeholder give Count 4, so i = 2 is overwritten
                                ' and i = 3 adds a row.
                                If DataGridView1.Rows.Count - 2 < i Then
                                    DataGridView1.Rows.Add()
                                    DataGridView1.Rows(i).Cells(Columna).Value = Lines(i)
                                Else : DataGridView1.Rows(i).Cells(Columna).Value = Lines(i)
                                End If
                            End If
                        Next
                    ElseIf CDbl(choice) = 1 Then
                        ' Asks for a row offset for column 1; any non-numeric answer means 0. With
                        ' offset 2, entry 0 lands in row 2 and entry 1 in row 3.
                        Dim wciecie_wsz As String = InputBox("Wpisz wielkość wcięcia." & vbCrLf & " (Tylko jeśli kopiujesz dane z Excela)", "Wielkosc wciecia")
                        If IsNumeric(wciecie_wsz) = False Then wciecie_wsz = 0
                        ' First adds rows until rows 0 to offset - 1 exist, so the shifted entries
                        ' have rows above them.
                        For i As Int32 = 0 To CType(wciecie_wsz, Double) - 1
                            If DataGridView1.Rows.Count - 2 < i Then
                                DataGridView1.Rows.Add()
                            Else : Continue For
                            End If
                        Next
                        Dim Columna As Int32 = Convert.ToInt32(choice)
                        For i As Int32 = 0 To Lines.Length - 1
                            If Lines(i) <> "" Then
                                ' Applies the same row-exists test as choice 0, with the index
                                ' shifted by the offset.
                                If DataGridView1.Rows.Count - 2 < i + CType(wciecie_wsz, Double) Then
                                    DataGridView1.Rows.Add()
                                    DataGridView1.Rows(i + CType(wciecie_wsz, Double)).Cells(Columna).Value = Lines(i)
                                Else : DataGridView1.Rows(i + CType(wciecie_wsz, Double)).Cells(Columna).Value = Lines(i)
                                End If
                            End If
                        Next
                    ElseIf CDbl(choice) = 2 Then
                        Dim Columna As Int32 = Convert.ToInt32(choice)
                        For i As Int32 = 0 To Lines.Length - 1
                            If Lines(i) <> "" Then
                                ' Each non-empty line must contain a tab, since its second field
                                ' is read without a check. Fields after the second are ignored.
                                Dim Split As String() = Lines(i).Split(New String() {vbTab},
                                              StringSplitOptions.None)
                                If DataGridView1.Rows.Count - 2 < i Then
                                    DataGridView1.Rows.Add()
                                    DataGridView1.Rows(i).Cells(0).Value = Split(0)
                                    DataGridView1.Rows(i).Cells(1).Value = Split(1)
                                Else
                                    DataGridView1.Rows(i).Cells(0).Value = Split(0)
                                    DataGridView1.Rows(i).Cells(1).Value = Split(1)
                                End If
                            End If
                        Next
                    End If
                    Exit Do
                End If
            End If
        Loop
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Shows the project's default Form2 instance.
        Form2.Show()
    End Sub

    ''' <summary>
    ''' On a right-click, builds a two-item menu, Paste and Copy, at the mouse position. Both items
    ''' go to menuChoice, which tells them apart by Tag.
    ''' </summary>
    Private Sub DataGridView1_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseUp
        ' If this is a right-click, display the context menu.
        If e.Button <> Windows.Forms.MouseButtons.Right Then Return

        ' Disposes the previous menu so that each right-click does not leave another
        ' ContextMenuStrip behind.
        If ctxm IsNot Nothing Then ctxm.Dispose()
        ctxm = New ContextMenuStrip

        ' Add menu items.
        Dim item As ToolStripItem = ctxm.Items.Add("Wklej")
        ' Tag 1 selects the paste branch in menuChoice and Tag 2 the copy branch.
        item.Tag = 1
        AddHandler item.Click, AddressOf menuChoice    ' Add a handler for this menu item.

        item = ctxm.Items.Add("Kopiuj")
        item.Tag = 2
        AddHandler item.Click, AddressOf menuChoice

        ctxm.Show(DataGridView1, e.Location)
    End Sub

    ''' <summary>
    ''' Handles both context menu items by reading the clicked item's Tag. Paste follows the same
    ''' placement rules as DragDrop but lets the user choose the separator; copy puts the selected
    ''' cells on the clipboard.
    ''' </summary>
    Private Sub menuChoice(sender As Object, e As EventArgs)
        Dim choice As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        ' Tag holds an Integer boxed as an Object, so converting it back gives 1 or 2.
        Dim selection As Integer = choice.Tag     'get value from tag			 
        If selection = 1 Then 'wklejanie danych
            If Clipboard.ContainsText() Then  ' Get the text from the Clipboard
                Dim userData As String = Clipboard.GetText()
                Dim separator As String
                separator = InputBox("Wprowadź znak separatora. (pozostawienie pustego pola oznacza użycie tabulatora)") 'wprowadzanie znaku separatora
                Dim Lines As String()
                ' An empty answer splits on line breaks, so each line becomes one entry. Otherwise
                ' the whole text is split on the given string, so "1;2;3" with ";" fills three
                ' rows.
                If separator = "" Then ' Parse the user input text based on the position of the strings being
                    Lines = userData.Split(New String() {Environment.NewLine},
                                           StringSplitOptions.None)
                Else
                    Lines = userData.Split(New String() {separator},
                                           StringSplitOptions.None)
                End If
                ' Prompts and places entries exactly as in DataGridView1_DragDrop, re-asking until
                ' the answer is a number from 0 to 2.
                Do
                    Dim choice2 As String = InputBox("W którą kolumnę chcesz wstawić nowe dane? " & vbCrLf & "0-pierwsza kolumna z lewej" & vbCrLf & "1-druga kolumna z lewej" & vbCrLf & "2-dwie kolumny." & vbCrLf)
                    If IsNumeric(choice2) = True Then
                        If choice2 <> "" And CDbl(choice2) >= 0 And CDbl(choice2) <= 2 Then
                            If CDbl(choice2) = 0 Then
                                Dim Columna As Int32 = Convert.ToInt32(choice2)
                                For i As Int32 = 0 To Lines.Length - 1
                                    If Lines(i) <> "" Then
                                        If DataGridView1.Rows.Count - 2 < i Then
                                            DataGridView1.Rows.Add()
                                            DataGridView1.Rows(i).Cells(Columna).Value = Lines(i)
                                        Else : DataGridView1.Rows(i).Cells(Columna).Value = Lines(i)
                                        End If
                                    End If
                                Next
                            ElseIf CDbl(choice2) = 1 Then
                                Dim wciecie_wsz As String = InputBox("Wpisz wielkość wcięcia." & vbCrLf & " (Tylko jeśli kopiujesz dane z Excela)", "Wielkosc wciecia")
                                If IsNumeric(wciecie_wsz) = False Then wciecie_wsz = 0
                                For i As Int32 = 0 To CType(wciecie_wsz, Double) - 1
                                    If DataGridView1.Rows.Count - 2 < i Then
                                        DataGridView1.Rows.Add()
                                    Else : Continue For
                                    End If
                                Next
                                Dim Columna As Int32 = Convert.ToInt32(choice2)
                                For i As Int32 = 0 To Lines.Length - 1
                                    If Lines(i) <> "" Then
                                        If DataGridView1.Rows.Count - 2 < i + CType(wciecie_wsz, Double) Then
                                            DataGridView1.Rows.Add()
                                            DataGridView1.Rows(i + CType(wciecie_wsz, Double)).Cells(Columna).Value = Lines(i)
                                        Else : DataGridView1.Rows(i + CType(wciecie_wsz, Double)).Cells(Columna).Value = Lines(i)
                                        End If
                                    End If
                                Next
                            ElseIf CDbl(choice2) = 2 Then
                                Dim Columna As Int32 = Convert.ToInt32(choice2)
                                For i As Int32 = 0 To Lines.Length - 1
                                    If Lines(i) <> "" Then
                                        Dim Split As String() = Lines(i).Split(New String() {vbTab},
                                                              StringSplitOptions.None)
                                        If DataGridView1.Rows.Count - 2 < i Then
                                            DataGridView1.Rows.Add()
                                            DataGridView1.Rows(i).Cells(0).Value = Split(0)
                                            DataGridView1.Rows(i).Cells(1).Value = Split(1)
                                        Else
                                            DataGridView1.Rows(i).Cells(0).Value = Split(0)
                                            DataGridView1.Rows(i).Cells(1).Value = Split(1)
                                        End If
                                    End If
                                Next
                            End If
                            Exit Do
                        End If
                    End If
                Loop
            End If
        ElseIf selection = 2 Then 'kopiowanie zaznaczonych
            ' Copies the grid's current selection in the formats the grid provides. A locked
            ' clipboard raises ExternalException, which is reported to the user.
            Try
                ' Add the selection to the clipboard.
                Clipboard.SetDataObject(DataGridView1.GetClipboardContent())
            Catch ex As System.Runtime.InteropServices.ExternalException
                MsgBox("The Clipboard could not be accessed. Please try again.")
                Return
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs the copy and paste logic when a key is released while Ctrl is held. Ctrl+C needs at
    ''' least one selected cell; Ctrl+V repeats the context menu's paste.
    ''' </summary>
    Private Sub dgv_dane_KeyUp(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyUp
        ' The equality test requires Ctrl alone, so combinations such as Ctrl+Shift+V do nothing.
        If Control.ModifierKeys = Keys.Control Then
            Select Case e.KeyCode
                Case Keys.X
                Case Keys.C
                    ' Copy to clipboard.
                    If DataGridView1.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                        Try
                            ' Add the selection to the clipboard.
                            Clipboard.SetDataObject(DataGridView1.GetClipboardContent())

                        Catch ex As System.Runtime.InteropServices.ExternalException
                            MsgBox("The Clipboard could not be accessed. Please try again.")
                        End Try
                    End If
                Case Keys.V
                    ' Paste clipboard

                    If Clipboard.ContainsText() Then  ' Get the text from the Clipboard

                        Dim userData As String = Clipboard.GetText()


                        Dim separator As String
                        separator = InputBox("Wprowadź znak separatora. (pozostawienie pustego pola oznacza użycie tabulatora)") 'wprowadzanie znaku separatora


                        Dim Lines As String()
                        ' The separator rule is the same as in menuChoice: empty means one entry
                        ' per line, otherwise the text is split on the given string.
                        If separator = "" Then ' Parse the user input text based on the position of the strings being
                            Lines = userData.Split(New String() {Environment.NewLine},
                                                   StringSplitOptions.None)
                        Else
                            Lines = userData.Split(New String() {separator},
                                                   StringSplitOptions.None)
                        End If


                        ' Uses the same prompt loop and row placement as DataGridView1_DragDrop,
                        ' including the column 1 offset and the tab split for choice 2.
                        Do
                            Dim choice As String = InputBox("W którą kolumnę chcesz wstawić nowe dane? " & vbCrLf & "0-pierwsza kolumna z lewej" & vbCrLf & "1-druga kolumna z lewej" & vbCrLf & "2-dwie kolumny." & vbCrLf)
                            If IsNumeric(choice) = True Then
                                If choice <> "" And CDbl(choice) >= 0 And CDbl(choice) <= 2 Then
                                    If CDbl(choice) = 0 Then
                                        Dim Columna As Int32 = Convert.ToInt32(choice)
                                        For i As Int32 = 0 To Lines.Length - 1
                                            If Lines(i) <> "" Then
                                                If DataGridView1.Rows.Count - 2 < i Then
                                                    DataGridView1.Rows.Add()
                                                    DataGridView1.Rows(i).Cells(Columna).Value = Lines(i)
                                                Else : DataGridView1.Rows(i).Cells(Columna).Value = Lines(i)
                                                End If
                                            End If
                                        Next
                                    ElseIf CDbl(choice) = 1 Then
                                        Dim wciecie_wsz As String = InputBox("Wpisz wielkość wcięcia." & vbCrLf & " (Tylko jeśli kopiujesz dane z Excela)", "Wielkosc wciecia")
                                        If IsNumeric(wciecie_wsz) = False Then wciecie_wsz = 0
                                        ' Adds rows until rows 0 to offset - 1 exist before the
                                        ' shifted entries are written, as in the drag-and-drop
                                        ' path.
                                        For i As Int32 = 0 To CType(wciecie_wsz, Double) - 1
                                            If DataGridView1.Rows.Count - 2 < i Then
                                                DataGridView1.Rows.Add()
                                            Else : Continue For
                                            End If
                                        Next
                                        Dim Columna As Int32 = Convert.ToInt32(choice)
                                        For i As Int32 = 0 To Lines.Length - 1
                                            If Lines(i) <> "" Then
                                                If DataGridView1.Rows.Count - 2 < i + CType(wciecie_wsz, Double) Then
                                                    DataGridView1.Rows.Add()
                                                    DataGridView1.Rows(i + CType(wciecie_wsz, Double)).Cells(Columna).Value = Lines(i)
                                                Else : DataGridView1.Rows(i + CType(wciecie_wsz, Double)).Cells(Columna).Value = Lines(i)
                                                End If
                                            End If
                                        Next
                                    ElseIf CDbl(choice) = 2 Then
                                        Dim Columna As Int32 = Convert.ToInt32(choice)
                                        For i As Int32 = 0 To Lines.Length - 1
                                            If Lines(i) <> "" Then
                                                ' As in the other paths, each non-empty entry must
                                                ' hold a tab-separated pair.
                                                Dim Split As String() = Lines(i).Split(New String() {vbTab},
                                                                      StringSplitOptions.None)
                                                If DataGridView1.Rows.Count - 2 < i Then
                                                    DataGridView1.Rows.Add()
                                                    DataGridView1.Rows(i).Cells(0).Value = Split(0)
                                                    DataGridView1.Rows(i).Cells(1).Value = Split(1)
                                                Else
                                                    DataGridView1.Rows(i).Cells(0).Value = Split(0)
                                                    DataGridView1.Rows(i).Cells(1).Value = Split(1)
                                                End If
                                            End If
                                        Next
                                    End If
                                    Exit Do
                                End If
                            End If
                        Loop
                    End If
                Case Else
            End Select
        End If
    End Sub


    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
