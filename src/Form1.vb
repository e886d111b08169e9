''' <summary>
''' Lets the user load actual values (column 0) and forecasts (column 1) into DataGridView1, then
''' works out forecast error measures from them. Data comes in by typing, by dropping text, by the
''' right-click Wklej item or by Ctrl+V. The last three each hold their own copy of the same
''' placement code, which splits the text into lines and writes line i into row i of the chosen
''' column. Button1 adds an E^2 column, appends a red total row and fills the MSE, RMSE and
''' percentage labels. Button2 undoes that so Button1 can run again, and Button3 copies the label
''' values into a new DataGridView2 row. Button1 turns off the new-row placeholder and Button2 turns
''' it back on; the paste code's Count - 2 arithmetic counts on that placeholder being there.
''' </summary>
Public Class Form1

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        'Resetowanie statystyk
        DataGridView1.AllowUserToAddRows = True
        'stwórz kopię zapasową jeśli checkbox jest zaznaczony
        If CheckBox1.Checked = True Then
            ' Only column 1 (forecasts) and the E^2 column are emptied. Column 0 keeps its data,
            ' so new forecasts can be loaded against the same actual values.
            For i = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(i).Cells(1).Value = Nothing
                ' Before the first calculation the grid has no E^2 column.
                If DataGridView1.ColumnCount = 3 Then
                    DataGridView1.Rows(i).Cells(2).Value = Nothing
                End If
            Next
            ' With the placeholder back, Count - 2 is the row just above it. It is removed only when
            ' it is the E^2 total row left by a calculation: red, with no Dane.
            If DataGridView1.ColumnCount = 3 AndAlso DataGridView1.Rows.Count > 1 AndAlso DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells(2).Style.BackColor = Color.Red AndAlso
                DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells(0).Value = Nothing Then
                DataGridView1.Rows.RemoveAt(DataGridView1.Rows.Count - 2)
            End If
        Else
            ' Unchecked, every row is removed, data included.
            DataGridView1.Rows.Clear()
        End If
        ' The result labels go back to 0, so Button3 records zeros until the next calculation.
        MSE.Text = "0"
        RMSE.Text = "0"
        Label3.Text = "0"
        ipw.Text = "0"
        Rmse_dlaProg.Text = "0"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' With the placeholder row off, Rows.Count counts only real rows. The total row added
        ' below is then the last row, and Count - 2 is the last data row.
        DataGridView1.AllowUserToAddRows = False
        'tworzy nową nazwę kolumny
        If DataGridView1.ColumnCount = 2 Then
            DataGridView1.ColumnCount = 3
            DataGridView1.Columns.Item(2).Name = "E^2"
            DataGridView1.Columns.Item(2).ReadOnly = True
        End If
        Dim MSE_temp As Double = 0 'wyliczona wartosc sumy MSE
        Dim prognozy_suma As Double = 0 'wyliczona wartosc sumy prognoz
        Dim sumaC As Double = 0 'wyliczona wartosc sumy danych
        Dim sumaB As Double = 0 'wyliczona wartosc sumy MAPE
        Dim sumaD As Double = 0 'wyliczona wartosc sumy danych dla ex-post
        Dim IE As Integer = 0
        Dim ilosc_pw As Integer = 0 'licznik szerkości przedzialu prognozy
        Dim i As Integer = 0 'licznik prognoz wygasłych
        'MSE
        '----------------------dodaje do całego zakresu----------------
        For w = 0 To DataGridView1.Rows.Count - 1
            ' A row gets a squared error only when both Dane and Prognozy are filled; otherwise
            ' its E^2 is cleared. This also empties the previous run's total row, so it is not
            ' summed again. Example: Dane 12 and Prognozy 11 give (12 - 11)^2 = 1.
            If DataGridView1.Rows(w).Cells(1).Value = Nothing Or DataGridView1.Rows(w).Cells(0).Value = Nothing Then
                DataGridView1.Rows(w).Cells(2).Value = Nothing
            Else
                DataGridView1.Rows(w).Cells(2).Value = (DataGridView1.Rows(w).Cells(0).Value - DataGridView1.Rows(w).Cells(1).Value) ^ 2
            End If

        Next
        'sumowanie E^2
        For w = 0 To DataGridView1.Rows.Count - 1
            ' Empty E^2 cells add zero in this late-bound sum, so prognozy_suma ends as the sum of
            ' squared errors over the rows that have both values.
            prognozy_suma = prognozy_suma + DataGridView1.Rows(w).Cells(2).Value
        Next
        '----------------------dodaje zakres poniżej prognozy---------
        ' The total row of an earlier calculation, red and with no Dane or Prognozy, is reused, so
        ' it is not counted as a row with no data and no forecast.
        If DataGridView1.Rows.Count = 0 OrElse DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(2).Style.BackColor <> Color.Red OrElse
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(0).Value <> Nothing OrElse DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(1).Value <> Nothing Then
            DataGridView1.Rows.Add()
        End If
        ' After the Add or the reuse above, the last row is the total row. Its E^2 cell holds the
        ' sum and is painted red, which is how later runs and Button2 recognise it.
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(2).Value = prognozy_suma
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).Cells(2).Style.BackColor = Color.Red


        '-----------liczenie wszystkiego------------------------------------
        'liczenie Elementów
        For w = 0 To DataGridView1.Rows.Count - 2
            If (DataGridView1.Rows(w).Cells(0).Value = Nothing) Then
                Continue For
            End If
            IE = IE + 1
        Next
        _IE.Text = IE
        'liczenie szerokosci przedziału
        For w = 0 To DataGridView1.Rows.Count - 2
            If (DataGridView1.Rows(w).Cells(1).Value = Nothing Or DataGridView1.Rows(w).Cells(0).Value = Nothing) Then
                Continue For
            End If
            ilosc_pw = ilosc_pw + 1
        Next
        ' MSE is the E^2 sum over ilosc_pw and RMSE its square root: 2 / 2 = 1 and 1 in the
        ' example. Both are Double divisions, so with no complete row (ilosc_pw = 0) they show NaN
        ' instead of raising an error.
        ipw.Text = ilosc_pw
        'liczenie MSE
        MSE.Text = prognozy_suma / ilosc_pw
        'liczenie RMSE
        RMSE.Text = Math.Sqrt(prognozy_suma / ilosc_pw)
        'liczenie MAPE
        '-----Sumowanie  -------------------------------------------------
        'Liczenie pustych na końcu
        For w = 0 To DataGridView1.Rows.Count - 2
            ' i counts the rows above the total row whose Dane is empty. These are the ex-ante
            ' rows, forecasts with nothing to compare against, and the loop below expects them at
            ' the bottom of the table.
            If (DataGridView1.Rows(w).Cells(0).Value = Nothing) Or (DataGridView1.Rows(w).Cells(0).Value = "") Then
                i = i + 1
            End If
        Next
        'liczenie MAPE
        For p = 0 To i
            ' p = 0 is the total row, whose Prognozy cell is empty and adds zero, so p = 1 to i
            ' cover the i rows above it and sumaB / i is their mean forecast. In the example i = 2
            ' and sumaB = (0 + 18 + 16) / 2 = 17.
            sumaB = sumaB + DataGridView1.Rows(DataGridView1.Rows.Count - 1 - p).Cells(1).Value
        Next
        ' With no ex-ante rows, i is 0 and this Double division gives NaN or infinity.
        sumaB = sumaB / i
        'liczenie reszty dla ex-post
        Dim jj As Integer = 0
        ' jj counts the rows with no forecast. The range below takes them to be at the top, as the
        ' indent option of the paste code leaves them.
        For w = 0 To DataGridView1.Rows.Count - 2
            If (DataGridView1.Rows(w).Cells(1).Value = Nothing) Or (DataGridView1.Rows(w).Cells(1).Value = "") Then
                jj = jj + 1
            End If
        Next
        ' The range runs from row jj to the last row before the i ex-ante rows, which are the
        ' complete rows when forecasts start below the data and Dane ends before the forecasts do.
        ' Each summed cell is painted SkyBlue to show the ex-post range used. In the example Count
        ' = 6, jj = 1 and i = 2, so p runs 1 to 2 and sumaC = 11 + 15 = 26.
        For p = jj To DataGridView1.Rows.Count - i - 2
            sumaC = sumaC + DataGridView1.Rows(p).Cells(1).Value
            DataGridView1.Rows(p).Cells(1).Style.BackColor = Color.SkyBlue
        Next
        ' sumaC is divided by ilosc_pw, which equals the range length under the layout above; in
        ' the example 26 / 2 = 13. The labels then give RMSE as a percentage of a mean forecast,
        ' converting the RMSE text back to a number: ex-post 1 / 13 * 100 = 7.69 and ex-ante 1 /
        ' 17 * 100 = 5.88.
        sumaC = sumaC / ilosc_pw
        '-------podstawienie--------------------------------------------------
        Label3.Text = RMSE.Text / sumaC * 100
        Rmse_dlaProg.Text = RMSE.Text / sumaB * 100
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        DataGridView2.Rows.Add()
        ' The first cell numbers the record with the grid's row count after the add. The other
        ' cells copy the label texts as they stand, so the record holds the last calculation, or
        ' zeros after Button2.
        DataGridView2.Rows(DataGridView2.Rows.Count - 1).Cells(0).Value = DataGridView2.Rows.Count
        DataGridView2.Rows(DataGridView2.Rows.Count - 1).Cells(1).Value = MSE.Text
        DataGridView2.Rows(DataGridView2.Rows.Count - 1).Cells(2).Value = RMSE.Text
        ' Column 3 is the ex-ante column and takes Rmse_dlaProg. Column 4, ex-post, takes Label3.
        DataGridView2.Rows(DataGridView2.Rows.Count - 1).Cells(3).Value = Rmse_dlaProg.Text & " %"
        DataGridView2.Rows(DataGridView2.Rows.Count - 1).Cells(4).Value = Label3.Text & " %"
    End Sub


    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start with an address opens it in the system's default handler, normally the
        ' browser.
        System.Diagnostics.Process.Start("http://www.forecast-errors.example")
    End Sub
    'Data Grid View - rozne funkcje
    Private Sub DataGridView1_DragEnter(sender As Object, e As DragEventArgs) Handles DataGridView1.DragEnter
        ' Only text drops are accepted. Any other data shows the no-drop cursor, and DragDrop is
        ' not raised for it.
        If (e.Data.GetDataPresent("Text")) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub DataGridView1_DragDrop(sender As Object, e As DragEventArgs) Handles DataGridView1.DragDrop
        Dim strData As String = e.Data.GetData("Text").ToString()
        ' Each line of the dropped text is one value. Text ending in a line break leaves a
        ' trailing empty element, and empty elements are skipped below.
        Dim linie As String() = strData.Split(New String() {Environment.NewLine}, StringSplitOptions.None)
        While (1)
            ' The prompt repeats until the answer is numeric and from 0 to 2. 0 and 1 pick one
            ' column, while 2 fills both from tab-separated lines. A fractional answer such as 1.5
            ' passes the checks, matches no branch and ends the loop without inserting anything.
            Dim kolumna As String = InputBox("W którą kolumnę chcesz wstawić nowe dane? " & vbCrLf & "0-pierwsza kolumna z lewej" & vbCrLf & "1-druga kolumna z lewej" & vbCrLf & "2-dwie kolumny." & vbCrLf)
            If IsNumeric(kolumna) Then
                If kolumna <> "" And kolumna >= 0 And kolumna <= 2 Then
                    If kolumna = 0 Then
                        Dim kolumna_int = Convert.ToInt32(kolumna)
                        For i = 0 To linie.Length - 1
                            If linie(i) <> "" Then
                                ' Rows.Count - 2 is the last row above the new-row placeholder.
                                ' Missing rows, blank lines' rows included, are added so that line
                                ' i lands in row i. A blank line leaves that row's cell as it was.
                                If (DataGridView1.Rows.Count - 2) < i Then
                                    ' Rows.Add(n) adds n rows. Example: if rows 0 and 1 exist
                                    ' (Count = 3 with the placeholder) and i = 3, then 3 - 1 = 2
                                    ' rows are added, creating rows 2 and 3. On an empty grid
                                    ' (Count = 1) with i = 0, one row is added.
                                    DataGridView1.Rows.Add(i - (DataGridView1.Rows.Count - 2))
                                    DataGridView1.Rows(i).Cells(kolumna_int).Value = linie(i)
                                Else
                                    DataGridView1.Rows(i).Cells(kolumna_int).Value = linie(i)
                                End If
                            End If
                        Next

                    ElseIf kolumna = 1 Then
                        ' wciecie shifts the forecasts down: line i goes to row i + wciecie. This
                        ' leaves the first rows without a forecast, which Button1 counts as jj. A
                        ' non-numeric answer, an empty one included, means no shift.
                        Dim wciecie As String = InputBox("Wpisz wielkość wcięcia." & vbCrLf & " (Tylko jeśli kopiujesz dane z Excela)", "Wielkosc wciecia")
                        If Not IsNumeric(wciecie) Then
                            wciecie = 0
                        End If
                        ' Makes sure rows 0 to wciecie - 1 exist first, adding one row for each
                        ' missing index.
                        For i As Integer = 0 To (wciecie - 1)
                            If (DataGridView1.Rows.Count - 2) < i Then
                                DataGridView1.Rows.Add()
                            Else

                            End If
                        Next
                        Dim kolumna_int = Convert.ToInt32(kolumna)
                        For i = 0 To linie.Length - 1
                            If linie(i) <> "" Then
                                If (DataGridView1.Rows.Count - 2) < i + wciecie Then
                                    DataGridView1.Rows.Add(CInt(i + wciecie - (DataGridView1.Rows.Count - 2)))
                                    DataGridView1.Rows(i + wciecie).Cells(kolumna_int).Value = linie(i)
                                Else
                                    DataGridView1.Rows(i + wciecie).Cells(kolumna_int).Value = linie(i)
                                End If
                            End If
                        Next
                    ElseIf kolumna = 2 Then
                        Dim kolumna_int = Convert.ToInt32(kolumna)
                        For i = 0 To linie.Length - 1
                            If linie(i) <> "" Then
                                ' Each line is split on tabs: the first field goes to column 0 and
                                ' the second to column 1. A line with no tab leaves column 1 empty.
                                Dim tabulator As String() = linie(i).Split(New String() {vbTab}, StringSplitOptions.None)
                                ' ReDim Preserve fixes the array at exactly two elements, so
                                ' fields after the second are dropped.
                                ReDim Preserve tabulator(1)
                                If (DataGridView1.Rows.Count - 2) < i Then
                                    DataGridView1.Rows.Add(i - (DataGridView1.Rows.Count - 2))
                                    DataGridView1.Rows(i).Cells(0).Value = tabulator(0)
                                    DataGridView1.Rows(i).Cells(1).Value = tabulator(1)
                                Else
                                    DataGridView1.Rows(i).Cells(0).Value = tabulator(0)
                                    DataGridView1.Rows(i).Cells(1).Value = tabulator(1)
                                End If
                            End If
                        Next
                    End If
                    ' Any accepted answer ends the prompt loop, whether or not a line was written.
                    Exit While
                Else
                    Continue While
                End If
            Else
                Continue While
            End If
        End While

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Shows the default Form2 instance without blocking this form.
        Form2.Show()
    End Sub
    'Data Gridview1 - menu kontekstowe wzklej i kopiuj    
    Private Sub DataGridView1_MouseUp(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A new menu and new handlers are built on every right click, and the menu is disposed
            ' once it has closed.
            Dim ctxtMenu As New ContextMenuStrip
            AddHandler ctxtMenu.Closed, Sub() ctxtMenu.Dispose()
            Dim pasteMenu As ToolStripItem
            pasteMenu = ctxtMenu.Items.Add("Wklej")
            'tags allow us to determine which menu items is chosen
            pasteMenu.Tag = 1
            AddHandler pasteMenu.Click, AddressOf menuChoice
            Dim copyMenu As ToolStripItem
            copyMenu = ctxtMenu.Items.Add("Kopiuj")
            copyMenu.Tag = 2
            AddHandler copyMenu.Click, AddressOf menuChoice
            ' The menu opens at the click point, given in the grid's own coordinates.
            ctxtMenu.Show(DataGridView1, e.Location)
        End If
    End Sub
    Private Sub menuChoice(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The cast holds because Items.Add(String) on a ContextMenuStrip creates ToolStripMenuItem
        ' objects.
        Dim menuItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim intChoice As Integer = CType(menuItem.Tag, Integer)
        If intChoice = 1 Then
            If Clipboard.ContainsText Then
                Dim strData As String = Clipboard.GetText
                ' An empty answer splits the clipboard text at line breaks. Any other answer
                ' splits it at that string instead, and each piece is then placed as one line.
                Dim separatorr As String = InputBox("Wprowadź znak separatora. (pozostawienie pustego pola oznacza użycie tabulatora)", "")
                Dim linie As String()
                If separatorr = "" Then
                    linie = strData.Split(New String() {Environment.NewLine}, StringSplitOptions.None)
                Else
                    linie = strData.Split(New String() {separatorr}, StringSplitOptions.None)
                End If
                ' From here the placement matches DragDrop's. A change to it has to be made in all
                ' three copies: DragDrop, this one and the Ctrl+V one.
                While (1)
                    Dim kolumna As String = InputBox("W którą kolumnę chcesz wstawić nowe dane? " & vbCrLf & "0-pierwsza kolumna z lewej" & vbCrLf & "1-druga kolumna z lewej" & vbCrLf & "2-dwie kolumny." & vbCrLf)
                    If IsNumeric(kolumna) Then
                        If kolumna <> "" And kolumna >= 0 And kolumna <= 2 Then
                            If kolumna = 0 Then
                                Dim kolumna_int = Convert.ToInt32(kolumna)
                                For i = 0 To linie.Length - 1
                                    If linie(i) <> "" Then
                                        If (DataGridView1.Rows.Count - 2) < i Then
                                            DataGridView1.Rows.Add(i - (DataGridView1.Rows.Count - 2))
                                            DataGridView1.Rows(i).Cells(kolumna_int).Value = linie(i)
                                        Else
                                            DataGridView1.Rows(i).Cells(kolumna_int).Value = linie(i)
                                        End If
                                    End If
                                Next

                            ElseIf kolumna = 1 Then
                                Dim wciecie As String = InputBox("Wpisz wielkość wcięcia." & vbCrLf & " (Tylko jeśli kopiujesz dane z Excela)", "Wielkosc wciecia")
                                If Not IsNumeric(wciecie) Then
                                    wciecie = 0
                                End If
                                For i As Integer = 0 To (wciecie - 1)
                                    If (DataGridView1.Rows.Count - 2) < i Then
                                        DataGridView1.Rows.Add()
                                    Else

                                    End If
                                Next
                                Dim kolumna_int = Convert.ToInt32(kolumna)
                                For i = 0 To linie.Length - 1
                                    If linie(i) <> "" Then
                                        If (DataGridView1.Rows.Count - 2) < i + wciecie Then
                                            DataGridView1.Rows.Add(CInt(i + wciecie - (DataGridView1.Rows.Count - 2)))
                                            DataGridView1.Rows(i + wciecie).Cells(kolumna_int).Value = linie(i)
                                        Else
                                            DataGridView1.Rows(i + wciecie).Cells(kolumna_int).Value = linie(i)
                                        End If
                                    End If
                                Next
                            ElseIf kolumna = 2 Then
                                Dim kolumna_int = Convert.ToInt32(kolumna)
                                For i = 0 To linie.Length - 1
                                    If linie(i) <> "" Then
                                        Dim tabulator As String() = linie(i).Split(New String() {vbTab}, StringSplitOptions.None)
                                        ReDim Preserve tabulator(1)
                                        If (DataGridView1.Rows.Count - 2) < i Then
                                            DataGridView1.Rows.Add(i - (DataGridView1.Rows.Count - 2))
                                            DataGridView1.Rows(i).Cells(0).Value = tabulator(0)
                                            DataGridView1.Rows(i).Cells(1).Value = tabulator(1)
                                        Else
                                            DataGridView1.Rows(i).Cells(0).Value = tabulator(0)
                                            DataGridView1.Rows(i).Cells(1).Value = tabulator(1)
                                        End If
                                    End If
                                Next
                            End If
                            Exit While
                        Else
                            Continue While
                        End If
                    Else
                        Continue While
                    End If
                End While

            End If
        ElseIf intChoice = 2 Then
            Try
                ' Copies the selected cells in the grid's clipboard formats. ExternalException is
                ' raised when the clipboard cannot be opened, for instance while another program
                ' holds it.
                Clipboard.SetDataObject(DataGridView1.GetClipboardContent())
            Catch exp As System.Runtime.InteropServices.ExternalException
                MsgBox("The Clipboard could not be accessed. Please try again.")
            End Try
        End If
    End Sub
    'Data Gridview1 - Osługa zdarzen eventów kombinacji klawiszy ctrl+c i ctrl+v
    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        'combinations
        If Control.ModifierKeys = Keys.Control Then
            ' ModifierKeys must equal Control alone, so Ctrl+Shift+C or Ctrl+Alt+V are ignored.
            ' The check runs on key press: under Mono the grid gets no KeyUp for Ctrl+C or Ctrl+V.
            Select Case e.KeyCode
                ' Ctrl+X is caught but does nothing.
                Case Keys.X
                Case Keys.C
                    ' Copy runs only when at least one cell is selected.
                    If DataGridView1.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                        Try
                            Clipboard.SetDataObject(DataGridView1.GetClipboardContent())
                        Catch exp As System.Runtime.InteropServices.ExternalException
                            MsgBox("The Clipboard could not be accessed. Please try again.")
                        End Try
                    End If
                Case Keys.V
                    ' Same paste flow as the menu's Wklej item: separator prompt, column prompt,
                    ' then the shared placement.
                    If Clipboard.ContainsText Then
                        Dim strData As String = Clipboard.GetText
                        Dim separatorr As String = InputBox("Wprowadź znak separatora. (pozostawienie pustego pola oznacza użycie tabulatora)", "")
                        Dim linie As String()
                        If separatorr = "" Then
                            linie = strData.Split(New String() {Environment.NewLine}, StringSplitOptions.None)
                        Else
                            linie = strData.Split(New String() {separatorr}, StringSplitOptions.None)
                        End If
                        While (1)
                            Dim kolumna As String = InputBox("W którą kolumnę chcesz wstawić nowe dane? " & vbCrLf & "0-pierwsza kolumna z lewej" & vbCrLf & "1-druga kolumna z lewej" & vbCrLf & "2-dwie kolumny." & vbCrLf)
                            If IsNumeric(kolumna) Then
                                If kolumna <> "" And kolumna >= 0 And kolumna <= 2 Then
                                    If kolumna = 0 Then
                                        Dim kolumna_int = Convert.ToInt32(kolumna)
                                        For i = 0 To linie.Length - 1
                                            If linie(i) <> "" Then
                                                If (DataGridView1.Rows.Count - 2) < i Then
                                                    DataGridView1.Rows.Add(i - (DataGridView1.Rows.Count - 2))
                                                    DataGridView1.Rows(i).Cells(kolumna_int).Value = linie(i)
                                                Else
                                                    DataGridView1.Rows(i).Cells(kolumna_int).Value = linie(i)
                                                End If
                                            End If
                                        Next

                                    ElseIf kolumna = 1 Then
                                        Dim wciecie As String = InputBox("Wpisz wielkość wcięcia." & vbCrLf & " (Tylko jeśli kopiujesz dane z Excela)", "Wielkosc wciecia")
                                        If Not IsNumeric(wciecie) Then
                                            wciecie = 0
                                        End If
                                        For i As Integer = 0 To (wciecie - 1)
                                            If (DataGridView1.Rows.Count - 2) < i Then
                                                DataGridView1.Rows.Add()
                                            Else

                                            End If
                                        Next
                                        Dim kolumna_int = Convert.ToInt32(kolumna)
                                        For i = 0 To linie.Length - 1
                                            If linie(i) <> "" Then
                                                If (DataGridView1.Rows.Count - 2) < i + wciecie Then
                                                    DataGridView1.Rows.Add(CInt(i + wciecie - (DataGridView1.Rows.Count - 2)))
                                                    DataGridView1.Rows(i + wciecie).Cells(kolumna_int).Value = linie(i)
                                                Else
                                                    DataGridView1.Rows(i + wciecie).Cells(kolumna_int).Value = linie(i)
                                                End If
                                            End If
                                        Next
                                    ElseIf kolumna = 2 Then
                                        Dim kolumna_int = Convert.ToInt32(kolumna)
                                        For i = 0 To linie.Length - 1
                                            If linie(i) <> "" Then
                                                Dim tabulator As String() = linie(i).Split(New String() {vbTab}, StringSplitOptions.None)
                                                ReDim Preserve tabulator(1)
                                                If (DataGridView1.Rows.Count - 2) < i Then
                                                    DataGridView1.Rows.Add(i - (DataGridView1.Rows.Count - 2))
                                                    DataGridView1.Rows(i).Cells(0).Value = tabulator(0)
                                                    DataGridView1.Rows(i).Cells(1).Value = tabulator(1)
                                                Else
                                                    DataGridView1.Rows(i).Cells(0).Value = tabulator(0)
                                                    DataGridView1.Rows(i).Cells(1).Value = tabulator(1)
                                                End If
                                            End If
                                        Next
                                    End If
                                    Exit While
                                Else
                                    Continue While
                                End If
                            Else
                                Continue While
                            End If
                        End While

                    End If
            End Select
        End If
    End Sub

End Class
