''' <summary>
''' One test for each job of the program, run through its own forms and handlers under Mono and
''' Xvfb, then the rules that those jobs rest on.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Rows 3 to 7 hold both a value and a forecast, so they are the ex-post rows; rows 8 and 9
    ''' hold forecasts only. Their errors are 1, 1, −2, 1 and 1, the squares sum to 8 over 5 rows,
    ''' MSE is 8/5 = 1.6 and RMSE is √1.6.
    ''' </summary>
    Private Shared ReadOnly Dane As String() = {"10", "12", "11", "13", "15", "14", "16", "18", Nothing, Nothing}
    Private Shared ReadOnly Prognozy As String() = {Nothing, Nothing, Nothing, "12", "14", "16", "15", "17", "19", "20"}

    <Fact>
    Public Sub Start_OpensTheMainWindowWithItsIcon()
        Dim app As New Global.MSE_RMSE.My.MyApplication()
        Invoke(app, "OnCreateMainForm")
        ' MainForm is not public on the application base class, so it is read by reflection after
        ' OnCreateMainForm has set it.
        Dim main = CType(GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(app), Form1)
        main.Show()
        Assert.Equal("MSE, RMSE", main.Text)
        Assert.Equal(New Size(16, 16), main.Icon.Size)
        main.Close()
    End Sub

    <Fact>
    Public Sub Pomoc_ShowsTheHelpWindowWithBothPictures()
        Using form = Shown()
            form.Button4.PerformClick()
            ' Single also checks that the click opened exactly one help window.
            Dim help = Application.OpenForms.OfType(Of Form2)().Single()
            Assert.True(help.Visible)
            Assert.Equal(New Size(475, 254), help.PictureBox1.Image.Size)
            Assert.Equal(New Size(475, 254), help.PictureBox2.Image.Size)
            help.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Oblicz_ComputesSquaredErrorsMseRmseAndBothRatios()
        Using form = Shown()
            Fill(form, Dane, Prognozy)
            form.Button1.PerformClick()
            ' An eleventh row appears at index 10 as the total row, holding the sum 8 of the E^2
            ' column, and rows without both values stay empty.
            Assert.Equal(New Object() {Nothing, Nothing, Nothing, 1.0, 1.0, 4.0, 1.0, 1.0, Nothing, Nothing, 8.0}, Column(form, 2))
            Assert.Equal(Color.Red, form.DataGridView1.Rows(10).Cells(2).Style.BackColor)
            Assert.Equal("8", form._IE.Text)
            Assert.Equal("5", form.ipw.Text)
            Assert.Equal("1.6", form.MSE.Text)
            Assert.Equal("1.26491106406735", form.RMSE.Text)
            ' 14.8 is the mean forecast of the ex-post rows, (12+14+16+15+17)/5, so Label3 is RMSE
            ' as a percentage of that mean, compared to 10 decimal places.
            Assert.Equal(1.2649110640673518 / 14.8 * 100, CDbl(form.Label3.Text), 10)
            ' 19.5 is the mean of the forecasts with no value, (19+20)/2.
            Assert.Equal(1.2649110640673518 / 19.5 * 100, CDbl(form.Rmse_dlaProg.Text), 10)
            ' Only the ex-post forecasts, rows 3 to 7, are shaded.
            Dim shaded = Enumerable.Range(0, 10).Where(Function(r) form.DataGridView1.Rows(r).Cells(1).Style.BackColor = Color.SkyBlue)
            Assert.Equal({3, 4, 5, 6, 7}, shaded)
            ' A second Oblicz reuses the total row and gives the same results.
            form.Button1.PerformClick()
            ' The column still has eleven entries, so no second total row was added.
            Assert.Equal(New Object() {Nothing, Nothing, Nothing, 1.0, 1.0, 4.0, 1.0, 1.0, Nothing, Nothing, 8.0}, Column(form, 2))
            Assert.Equal(1.2649110640673518 / 14.8 * 100, CDbl(form.Label3.Text), 10)
            Assert.Equal(1.2649110640673518 / 19.5 * 100, CDbl(form.Rmse_dlaProg.Text), 10)
        End Using
    End Sub

    <Fact>
    Public Sub Zeruj_KeepsDaneOnlyWhenTicked()
        Using form = Shown()
            Fill(form, Dane, Prognozy)
            form.CheckBox1.Checked = True
            ' Before any Oblicz there is no E^2 column and no total row, so every value of Dane stays.
            form.Button2.PerformClick()
            Assert.Equal(Dane, Column(form, 0))
            ' An unticked reset empties the grid, so the next Fill starts again from row 0.
            form.CheckBox1.Checked = False
            form.Button2.PerformClick()

            Fill(form, Dane, Prognozy)
            form.Button1.PerformClick()
            form.CheckBox1.Checked = True
            form.Button2.PerformClick()
            ' A second reset finds no total row to remove.
            form.Button2.PerformClick()
            ' The ticked reset leaves only the ten Dane rows, because the total row is gone.
            Assert.Equal(Dane, Column(form, 0))
            Assert.All(Column(form, 1), Sub(v) Assert.Null(v))
            Assert.All(Column(form, 2), Sub(v) Assert.Null(v))
            ' All five result labels go back to "0".
            Assert.Equal({"0", "0", "0", "0", "0"}, {form.MSE.Text, form.RMSE.Text, form.Label3.Text, form.ipw.Text, form.Rmse_dlaProg.Text})

            form.CheckBox1.Checked = False
            form.Button2.PerformClick()
            ' With the box unticked, even Dane is cleared and no rows remain.
            Assert.Empty(Column(form, 0))
        End Using
    End Sub

    <Fact>
    Public Sub Zapisz_NumbersEachSavedModel()
        Using form = Shown()
            Dim saved As New List(Of Object())
            For Each last In {"20", "24"}
                form.Button2.PerformClick()
                ' The last forecast is 20 and then 24, which moves the no-value mean from 19.5 to
                ' 21.5 while MSE and RMSE stay the same.
                Fill(form, Dane, Prognozy.Take(9).Concat({last}).ToArray())
                form.Button1.PerformClick()
                form.Button3.PerformClick()
                ' A saved row holds its number from 1, MSE, RMSE, then Rmse_dlaProg and Label3,
                ' each with " %" appended.
                saved.Add({saved.Count + 1, form.MSE.Text, form.RMSE.Text, form.Rmse_dlaProg.Text & " %", form.Label3.Text & " %"})
            Next
            ' The two models differ only in this percentage, so the check shows that each save
            ' took the current results.
            Assert.NotEqual(saved(0)(3), saved(1)(3))
            For Each row As DataGridViewRow In form.DataGridView2.Rows
                Assert.Equal(saved(row.Index), row.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value).ToArray())
            Next
            ' Rows.Count counts every row, so the saved grid has no extra blank row.
            Assert.Equal(2, form.DataGridView2.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Wklej_FillsBothColumnsFromTabSeparatedLines()
        Using form = Shown()
            ' A Nothing joins as an empty string, so row 0 is "10" plus a tab and row 9 is a tab
            ' plus "20".
            Clipboard.SetText(String.Join(Environment.NewLine, Dane.Zip(Prognozy, Function(d, p) d & vbTab & p)))
            ' Column 2 fills both columns from each line, as in the drop test, and no indent is
            ' asked for it.
            Dim prompts = Answering({"", "2"}, Sub() Invoke(form, "menuChoice", New ToolStripMenuItem() With {.Tag = 1}, EventArgs.Empty))
            Assert.Equal(2, prompts)
            ' Pasted empty pieces come back as "" rather than Nothing.
            Assert.Equal(Dane.Select(Function(d) If(d, "")), Column(form, 0))
            Assert.Equal(Prognozy.Select(Function(p) If(p, "")), Column(form, 1))
            ' Empty pasted cells count as missing values.
            form.Button1.PerformClick()
            Assert.Equal("1.6", form.MSE.Text)
            Assert.Equal(1.2649110640673518 / 19.5 * 100, CDbl(form.Rmse_dlaProg.Text), 10)
        End Using
    End Sub

    <Fact>
    Public Sub Kopiuj_PutsTheSelectedCellsOnTheClipboard()
        Using form = Shown()
            Fill(form, Dane, Prognozy)
            form.DataGridView1.ClearSelection()
            form.DataGridView1.Rows(3).Cells(0).Selected = True
            form.DataGridView1.Rows(3).Cells(1).Selected = True
            Invoke(form, "menuChoice", New ToolStripMenuItem() With {.Tag = 2}, EventArgs.Empty)
            ' The selected cells of one row are joined with a tab.
            Assert.Equal("13" & vbTab & "12", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub CtrlVAndCtrlC_PasteAndCopyFromTheKeyboard()
        Using form = Shown()
            Dim grid = form.DataGridView1
            ' A click on a cell first, as a user does: Mono's grid then starts editing on Ctrl+V.
            Dim cell = grid.GetCellDisplayRectangle(1, 0, False)
            Dim click = grid.PointToScreen(New Point(cell.X + 5, cell.Y + 5))
            Xdotool($"mousemove {click.X} {click.Y} click 1")
            Clipboard.SetText("7;;9")
            Xdotool("keydown ctrl")
            ' ";" splits the text; 5 is no column, so the prompt comes again; 1 with an indent of 2
            ' puts the pieces into Prognozy from row 2 on, and the empty piece leaves row 3 empty.
            Dim prompts = Answering({";", "5", "1", "2"}, Sub() Xdotool("key v"))
            Xdotool("keyup ctrl")
            ' All four answers are used, including the rejected 5.
            Assert.Equal(4, prompts)
            ' The grid has grown to five rows, and rows 0 and 1 are untouched.
            Assert.Equal(New Object() {Nothing, Nothing, "7", Nothing, "9"}, Column(form, 1))

            ' Mono's grid copies its current cell by itself, so none is current here.
            grid.CancelEdit()
            grid.CurrentCell = Nothing
            grid.Focus()
            ' A known text shows whether Ctrl+C wrote to the clipboard.
            Clipboard.SetText("unchanged")
            Xdotool("keydown ctrl")
            Xdotool("key c")
            Xdotool("keyup ctrl")
            Assert.Equal("unchanged", Clipboard.GetText())
            grid.CurrentCell = grid.Rows(4).Cells(1)
            Xdotool("keydown ctrl")
            Xdotool("key c")
            Xdotool("keyup ctrl")
            ' Row 4 of column 1 holds the 9 pasted above.
            Assert.Equal("9", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub Drop_AcceptsTextOnlyAndFillsTheGrid()
        Using form = Shown()
            Dim grid = form.DataGridView1
            ' A blank line leaves its row empty, and a line with no tab fills column 0 only.
            Dim text As New DataObject(DataFormats.Text, String.Join(Environment.NewLine, "1" & vbTab & "2", "", "3" & vbTab & "4", "5"))
            Dim enter As New DragEventArgs(text, 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
            Invoke(grid, "OnDragEnter", enter)
            ' For text, DragEnter sets Copy from a starting effect of None.
            Assert.Equal(DragDropEffects.Copy, enter.Effect)
            ' This effect starts at Copy, so the handler must set None and not just leave it as it
            ' was.
            Dim picture As New DragEventArgs(New DataObject(DataFormats.Bitmap, New Bitmap(1, 1)), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy)
            Invoke(grid, "OnDragEnter", picture)
            Assert.Equal(DragDropEffects.None, picture.Effect)

            ' A drop asks no separator, and the same arguments that were accepted on enter are
            ' reused here.
            Assert.Equal(1, Answering({"2"}, Sub() Invoke(grid, "OnDragDrop", enter)))
            ' Unlike a paste, the blank line leaves Nothing in both columns, and "5" with no tab
            ' leaves column 1 as Nothing.
            Assert.Equal(New Object() {"1", Nothing, "3", "5"}, Column(form, 0))
            Assert.Equal(New Object() {"2", Nothing, "4", Nothing}, Column(form, 1))
        End Using
    End Sub

    <Fact>
    Public Sub ColumnPrompt_AsksAgainOutsideZeroToTwo_AndATextIndentShiftsNothing()
        Using form = Shown()
            Dim drop As New DragEventArgs(New DataObject(DataFormats.Text, "5" & Environment.NewLine & "6"), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
            ' An empty answer and 3 are both rejected, 1 is taken, and the indent "x" is not a
            ' number, so writing starts at row 0.
            Assert.Equal(4, Answering({"", "3", "1", "x"}, Sub() Invoke(form.DataGridView1, "OnDragDrop", drop)))
            Assert.Equal(New Object() {"5", "6"}, Column(form, 1))
            ' Column 0 asks only for the column and no indent, and it writes over rows 0 and 1
            ' without adding rows.
            Answering({"0"}, Sub() Invoke(form.DataGridView1, "OnDragDrop", drop))
            Assert.Equal(New Object() {"5", "6"}, Column(form, 0))
        End Using
    End Sub
End Class
