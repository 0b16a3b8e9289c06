''' <summary>
''' Checks Form1 through the Ui helpers: each test opens a fresh form with Open, fills DataGridView1
''' by code, clipboard, keys or drag events, clicks a button or menu item, and then reads grid
''' columns through Shown and the result labels' text. The Using blocks dispose each form, so tests
''' share only the clipboard, the X display and, in the link test, PATH. Prompts are answered by
''' Answer, which must be set up before the action that opens them.
''' </summary>
Public Class Form1Tests
    ' The start as My.Application makes it: its main form.
    Private Class Start
        Inherits Global.E_PE_ME_MPE_MAE_MAPE.My.MyApplication

        ''' <summary>
        ''' Calls the protected OnCreateMainForm that My.Application uses to build its main form,
        ''' then returns that form without starting a message loop.
        ''' </summary>
        Function CreatedMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub StartOpensForm1WithItsIcon()
        Using form As Form = New Start().CreatedMainForm()
            Assert.IsType(Of E_PE_ME_MPE_MAE_MAPE.Form1)(form)
            Assert.Equal("Podstawowe rodzaje błędów prognozowania", form.Text)
            Assert.NotNull(form.Icon)
        End Using
    End Sub

    ''' <summary>
    ''' Worked example: E is Dane minus Prognozy, so 20 and -10, and PE is E over Dane, so 10 % and
    ''' -10 %. Rows with only one value stay empty, and the totals, 10 and 0, go to row 5, the new
    ''' row, which is painted red. The label values that follow are the means of these two rows: ME
    ''' (20-10)/2 = 5, MAE (20+10)/2 = 15, MPE 0 % and MAPE 10 %.
    ''' </summary>
    <Fact>
    Public Sub ObliczComputesEachRowTheTotalsAndTheMeans()
        Using form = Open()
            Dim grid = form.DataGridView1
            grid.Rows.Add("200", "180")
            grid.Rows.Add("100", "110")
            grid.Rows.Add("50")
            grid.Rows.Add(Nothing, "120")
            grid.Rows.Add(Nothing, "130")
            form.Button1.PerformClick()
            ' The last entry is row 5, which holds the total of column 2.
            Assert.Equal("20|-10||||10", Shown(grid, 2))
            Assert.Equal("10 %|-10 %||||0", Shown(grid, 3))
            Assert.Equal(Color.Red, grid.Rows(5).Cells(2).Style.BackColor)
            Assert.Equal(Color.Red, grid.Rows(5).Cells(3).Style.BackColor)
            Assert.Equal({"5", "0 %", "15", "10 %", "3", "2", 12.5.ToString() & " %"},
                         {form._ME.Text, form.MPE.Text, form.MAE.Text, form.MAPE.Text, form._IE.Text, form.ipw.Text, form.Mape_dlaProg.Text})
        End Using
    End Sub

    <Fact>
    Public Sub ObliczGivesTheLastDataRowItsPE()
        Using form = Open()
            form.DataGridView1.Rows.Add("200", "180")
            form.DataGridView1.Rows.Add("100", "110")
            form.Button1.PerformClick()
            ' The second data row must get its -10 % even though it is the last filled row, and
            ' the total 0 lands in the new row.
            Assert.Equal("10 %|-10 %|0", Shown(form.DataGridView1, 3))
            Assert.Equal("0 %", form.MPE.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ObliczOnAnEmptyGridShowsNaN()
        Using form = Open()
            form.Button1.PerformClick()
            ' Expected texts come from Double.NaN.ToString, so they match whatever the current
            ' culture prints; the means of no rows are 0/0.
            Dim nan As String = Double.NaN.ToString()
            Assert.Equal({nan, nan & " %", nan, nan & " %", nan & " %", "0", "0"},
                         {form._ME.Text, form.MPE.Text, form.MAE.Text, form.MAPE.Text, form.Mape_dlaProg.Text, form._IE.Text, form.ipw.Text})
        End Using
    End Sub

    <Fact>
    Public Sub ZerujClearsTheRowsAndTheResults()
        Using form = Open()
            form.DataGridView1.Rows.Add("200", "180")
            form.Button1.PerformClick()
            form.Button2.PerformClick()
            Assert.Equal(1, form.DataGridView1.Rows.Count)
            Assert.True(form.DataGridView1.Rows(0).IsNewRow)
            ' Zeruj must empty the rows but keep all four columns.
            Assert.Equal(4, form.DataGridView1.ColumnCount)
            Assert.All({form._ME, form.MPE, form.MAE, form.MAPE, form._IE, form.ipw, form.Mape_dlaProg}, Sub(label) Assert.Equal("0", label.Text))
        End Using
    End Sub

    <Fact>
    Public Sub ZapiszKeepsNumberedModels()
        Using form = Open()
            form.DataGridView1.Rows.Add("200", "180")
            form.DataGridView1.Rows.Add(Nothing, "250")
            form.Button1.PerformClick()
            form.Button3.PerformClick()
            form.Button3.PerformClick()
            Dim models = form.DataGridView2
            Dim results = String.Join("|", form._ME.Text, form.MPE.Text, form.MAE.Text, form.MAPE.Text, form.Mape_dlaProg.Text)
            Assert.Equal("1|2", Shown(models, 0))
            ' Each saved row must copy the five result labels, in this order, into columns 1 to 5.
            Assert.All({0, 1}, Sub(row) Assert.Equal(results, String.Join("|", Enumerable.Range(1, 5).Select(Function(c) models.Rows(row).Cells(c).Value))))
        End Using
    End Sub

    ''' <summary>
    ''' Each case gives the clipboard lines (bars become line breaks), the expected Dane and
    ''' Prognozy columns, and the answers typed into the prompts in turn.
    ''' </summary>
    <Theory>
    <InlineData("1|2|3", "1|2|3|", "|||", "", "0")>
    <InlineData("4;5", "4|5|", "||", ";", "x", "5", "0")>
    <InlineData("7|8", "||||", "||7|8|", "", "1", "2")>
    <InlineData("10" & vbTab & "9|20" & vbTab & "22", "10|20|", "9|22|", "", "2")>
    Public Sub WklejFromTheMenuAsksAndFillsTheChosenColumn(clip As String, dane As String, prognozy As String, ParamArray answers As String())
        Using form = Open()
            Clipboard.SetText(clip.Replace("|", Environment.NewLine))
            ' The prompts are modal, so the answering timer has to be running before the click
            ' that opens them.
            Dim prompts = Answer(answers)
            ' In xdotool, button 3 is the right button, so this opens the grid's context menu; the
            ' next left click, 10 pixels lower, picks its first item.
            ClickAt(form.DataGridView1, 300, 200, 3)
            ClickAt(form.DataGridView1, 320, 210, 1)
            ' One prompt per answer, so in the second case each of "x" and "5" must be followed by
            ' another prompt before "0" is taken.
            Assert.Equal(answers.Length, prompts.Count)
            Assert.StartsWith("Wprowadź znak separatora", prompts(0))
            Assert.Equal(dane, Shown(form.DataGridView1, 0))
            Assert.Equal(prognozy, Shown(form.DataGridView1, 1))
        End Using
    End Sub

    <Fact>
    Public Sub KopiujFromTheMenuCopiesTheSelectedCells()
        Using form = Open()
            form.DataGridView1.Rows.Add("200", "180")
            ' Clearing the current cell keeps it from adding itself to the selection, so only the
            ' two cells chosen next are copied.
            form.DataGridView1.CurrentCell = Nothing
            form.DataGridView1.Rows(0).Cells(0).Selected = True
            form.DataGridView1.Rows(0).Cells(1).Selected = True
            ' Seeding the clipboard makes a copy that does nothing fail the assert.
            Clipboard.SetText("nic")
            ClickAt(form.DataGridView1, 300, 200, 3)
            ' This item lies 22 pixels below the one the paste test clicks.
            ClickAt(form.DataGridView1, 320, 232, 1)
            ' Cells of one row are joined by a tab; TrimEnd drops the trailing line break.
            Assert.Equal("200" & vbTab & "180", Clipboard.GetText().TrimEnd())
        End Using
    End Sub

    <Fact>
    Public Sub CtrlVPastesAndCtrlCCopiesThroughTheKeyboard()
        Using form = Open()
            Clipboard.SetText("3" & Environment.NewLine & "4")
            ' An empty separator and column 0, as in the first paste case.
            Answer("", "0")
            form.DataGridView1.CurrentCell = Nothing
            form.DataGridView1.Focus()
            ' Ctrl stays held for both keys, and the Finally releases it so a failing assert
            ' cannot leave it down for later tests.
            Xdo("keydown ctrl")
            Try
                Xdo("key v")
                Assert.Equal("3|4|", Shown(form.DataGridView1, 0))
                form.DataGridView1.CurrentCell = Nothing
                form.DataGridView1.Rows(1).Cells(0).Selected = True
                form.DataGridView1.Focus()
                Xdo("key c")
            Finally
                Xdo("keyup ctrl")
            End Try
            Assert.Equal("4", Clipboard.GetText().TrimEnd())
        End Using
    End Sub

    <Fact>
    Public Sub DragAndDropTakesTextOnlyIntoTheChosenColumn()
        Using form = Open()
            Dim text As New DataObject(DataFormats.Text, "5" & Environment.NewLine & "6")
            ' Allowed effects are All and the effect starts at None, so Copy can only come from
            ' the grid's handler.
            Dim enter As New DragEventArgs(text, 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
            Raise(form.DataGridView1, "OnDragEnter", enter)
            Assert.Equal(DragDropEffects.Copy, enter.Effect)
            ' The effect starts at Copy here, so None proves the handler rejects data that is not
            ' text.
            Dim picture As New DragEventArgs(New DataObject(DataFormats.Bitmap, New Bitmap(1, 1)), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy)
            Raise(form.DataGridView1, "OnDragEnter", picture)
            Assert.Equal(DragDropEffects.None, picture.Effect)
            ' With these answers the drop fills Prognozy from its second row, as the asserts below
            ' show.
            Dim prompts = Answer("1", "1")
            Raise(form.DataGridView1, "OnDragDrop", enter)
            Assert.Equal("|||", Shown(form.DataGridView1, 0))
            Assert.Equal("|5|6|", Shown(form.DataGridView1, 1))
            Assert.Equal(2, prompts.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PomocOpensTheHelpWindow()
        Using form = Open()
            form.Button4.PerformClick()
            ' Single also checks that exactly one help window opened.
            Dim help As Form = Application.OpenForms.OfType(Of E_PE_ME_MPE_MAE_MAPE.Form2)().Single()
            Try
                Assert.True(help.Visible)
                Assert.Equal("Pomoc", help.Text)
                Assert.Contains("E = Dane - Prognozy", help.Controls(0).Text)
            Finally
                ' The help window is not owned by the test form, so it must be closed here or it
                ' would stay open for later tests.
                help.Close()
            End Try
        End Using
    End Sub

    ' Mono 6.8 runs the address itself as a program found on PATH: a recorder stands in for the browser.
    <Fact>
    Public Sub TheLinkOpensTheSite()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        ' The file sits where the link text resolves once folder is on PATH, so running that text
        ' runs this script.
        Dim browser As String = IO.Path.Combine(folder, "http:", "www.forecast-tools.example")
        Dim opened As String = IO.Path.Combine(folder, "opened")
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(browser))
        ' The script writes $0, the path it was started by, into the file opened.
        IO.File.WriteAllText(browser, $"#!/bin/sh{vbLf}echo ""$0"" > '{opened}'{vbLf}")
        Process.Start("chmod", $"+x ""{browser}""").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder & ":" & path)
        Try
            Using form = Open()
                ClickAt(form.LinkLabel1, 20, 6, 1)
                ' The program starts apart from the form, so the test pumps events up to 20 times
                ' while waiting for the file to be written.
                For i As Integer = 1 To 20
                    If IO.File.Exists(opened) AndAlso New IO.FileInfo(opened).Length > 0 Then Exit For
                    Pump()
                Next
                ' $0 is folder joined to the link text, which shows the click ran exactly that
                ' text.
                Assert.Equal(folder & "/http://www.forecast-tools.example", IO.File.ReadAllText(opened).Trim())
            End Using
        Finally
            ' PATH is process-wide, so it is restored even if the test fails, and the temporary
            ' folder is deleted.
            Environment.SetEnvironmentVariable("PATH", path)
            IO.Directory.Delete(folder, True)
        End Try
    End Sub
End Class
