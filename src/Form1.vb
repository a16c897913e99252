Imports System.Data.SQLite
Imports Shell32

Public Class Form1
    Dim Slowo As String
    Dim Znaczenie As String
    Dim Wyraz As String
    Dim Dlugosc As Integer
    Dim Pelny As New ArrayList
    Dim Lista As New ArrayList
    Dim SzukajPelny As String
    Dim Licz As Integer
    Dim TextLine As String
    Dim TextLine2 As String

    ''' <summary>
    ''' Runs the reverse search: it finds every haslo whose definicja contains the text typed in
    ''' TextBox2 and binds the results to ComboBox1. Button1_Click_1 and TextBox2_KeyDown are its
    ''' only callers, and both call it only when the text is at least two characters long.
    ''' </summary>
    Sub loadbase()

        Dim szukany As String = TextBox2.Text
        Dim ds As DataSet
        Dim dt As DataTable
        Dim Zapytanie As String
        Dim nazwapliku As String
        nazwapliku = "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "\001"

        ' Unchecked, the term must be a whole item, bounded on the left by '>' or ', ' and on the
        ' right by '<' or ','. For example, a definicja containing ">dom, budynek<" matches "dom"
        ' through the ">…," pattern and "budynek" through the ", …<" pattern, but it does not
        ' match "do".
        If CheckBox1.Checked = False Then
            Zapytanie = "SELECT haslo FROM slownik WHERE definicja LIKE '%>' || @szukany || '<%' OR definicja LIKE '%>' || @szukany || ',%' " & " OR definicja LIKE '%, ' || @szukany || ',%'" & " OR definicja LIKE '%, ' || @szukany || '<%'"
        Else
            ' Checked, the term may appear anywhere, including inside longer words and inside
            ' markup, so "do" would match the example above.
            Zapytanie = "SELECT haslo FROM slownik WHERE definicja LIKE '%' || @szukany || '%'"
        End If

        dt = Nothing
        ds = New DataSet


        Try
            Using con As New SQLiteConnection(nazwapliku) 'Utworzenie nowego połączenia
                Using cmd As New SQLiteCommand(Zapytanie, con)
                    ' The typed text is bound as a parameter, and SQLite's || operator joins it
                    ' with the wildcard pieces inside the query.
                    cmd.Parameters.AddWithValue("@szukany", szukany)
                    con.Open() 'otwarcie połączenia
                    Using Sadapter As New SQLiteDataAdapter(cmd)
                        Sadapter.Fill(ds)
                        ' A search with no hits still yields a table with no rows, so ComboBox1
                        ' ends up empty rather than keeping the old list.
                        dt = ds.Tables(0)
                    End Using
                End Using
            End Using

            ' Binding can raise ComboBox1_SelectedIndexChanged, which selects the first hit in
            ' ListBox1 and so displays its definition.
            ComboBox1.DataSource = dt
            ComboBox1.DisplayMember = "haslo"

        Catch ex As Exception
            ' On failure ComboBox1 keeps whatever it showed before, because the binding lines are
            ' skipped.
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Loads every haslo into ListBox1, which becomes the master list that TextBox1, ComboBox1 and
    ''' the update check in Label3_Click all rely on.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As DataSet
        Dim dt As DataTable
        Dim Zapytanie As String
        Dim nazwapliku As String
        nazwapliku = "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "\001"


        Zapytanie = "SELECT haslo FROM slownik"
        dt = Nothing
        ds = New DataSet


        Try
            Using con As New SQLiteConnection(nazwapliku) 'Utworzenie nowego połączenia
                Using cmd As New SQLiteCommand(Zapytanie, con)
                    con.Open() 'otwarcie połączenia
                    Using Sadapter As New SQLiteDataAdapter(cmd)
                        Sadapter.Fill(ds)
                        dt = ds.Tables(0)
                    End Using
                End Using
            End Using

            ' Single selection keeps ListBox1.Text to one headword, which
            ' ListBox1_SelectedIndexChanged uses as the lookup key.
            ListBox1.SelectionMode = SelectionMode.One
            ListBox1.DataSource = dt
            ListBox1.DisplayMember = "haslo"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' If loading failed, this count is 0, so Label3_Click would treat any positive remote
        ' count as newer.
        Label1.Text = "Znaleziono wyrazów: " & ListBox1.Items.Count

        ' The start page is loaded after binding, so it replaces any definition page that the
        ' initial selection may have produced.
        WebBrowser1.Navigate(AppDomain.CurrentDomain.BaseDirectory & "start.html")
        TextBox1.Select()

    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.F1 Then
            ' SelectedText replaces the current selection at the caret and raises TextChanged, so
            ' the exact-match lookup runs again after each inserted letter.
            TextBox1.SelectedText = "ä"
            TextBox1.Select()

        ElseIf e.KeyCode = Keys.F2 Then
            TextBox1.SelectedText = "ö"
            TextBox1.Select()
        ElseIf e.KeyCode = Keys.F3 Then
            TextBox1.SelectedText = "ü"
            TextBox1.Select()
        ElseIf e.KeyCode = Keys.F4 Then
            TextBox1.SelectedText = "ß"
            TextBox1.Select()
        ElseIf e.KeyCode = Keys.Escape Then
            ' Clearing leaves the ListBox1 selection unchanged, because TextChanged ignores empty
            ' text.
            TextBox1.Clear()
        End If

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Dim index As Integer

        If TextBox1.Text <> String.Empty Then
            ' FindStringExact matches a whole item and ignores case. A partial or missing match
            ' leaves the previous selection in place.
            index = ListBox1.FindStringExact(TextBox1.Text)

            If index <> -1 Then
                ' Selecting the item raises ListBox1_SelectedIndexChanged, which renders that
                ' entry's definition.
                ListBox1.SetSelected(index, True)
            End If
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim definicja As String
        Slowo = ListBox1.Text
        Dim ds As DataSet
        Dim dt As DataTable
        Dim Zapytanie As String
        Dim nazwapliku As String
        nazwapliku = "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "\001"
        ' Without wildcards, LIKE works as an equality test that ignores case for ASCII letters.
        ' Headwords that differ only in the case of their first letter therefore both come back.
        Zapytanie = "SELECT definicja FROM slownik WHERE haslo LIKE @slowo"
        dt = Nothing
        ds = New DataSet


        Try
            Using con As New SQLiteConnection(nazwapliku) 'Utworzenie nowego połączenia
                Using cmd As New SQLiteCommand(Zapytanie, con)
                    cmd.Parameters.AddWithValue("@slowo", Slowo)
                    con.Open() 'otwarcie połączenia
                    Using Sadapter As New SQLiteDataAdapter(cmd)
                        Sadapter.Fill(ds)
                        dt = ds.Tables(0)
                    End Using
                End Using
            End Using

            ListBox2.DataSource = dt
            ListBox2.DisplayMember = "definicja"
            ' With two or more rows, only rows 0 and 1 are considered, and the row is chosen by
            ' matching the case of the first letter. For example, with the headword "Essen", row 0
            ' starting "e" and row 1 starting "E", row 0 fails the uppercase test. The headword
            ' starts uppercase, so row 1 is taken. A first character without case, such as "<",
            ' counts as uppercase.
            If ListBox2.Items.Count > 1 Then
                If Strings.Left(CType(ListBox2.Items(0), DataRowView)(0), 1) = UCase(Strings.Left(CType(ListBox2.Items(0), DataRowView)(0), 1)) Then
                    If Strings.Left(ListBox1.Text, 1) = UCase(Strings.Left(ListBox1.Text, 1)) Then
                        definicja = CType(ListBox2.Items(0), DataRowView)(0)
                    Else
                        definicja = CType(ListBox2.Items(1), DataRowView)(0)
                    End If
                ElseIf Strings.Left(ListBox1.Text, 1) = UCase(Strings.Left(ListBox1.Text, 1)) Then
                    definicja = CType(ListBox2.Items(1), DataRowView)(0)
                Else
                    definicja = CType(ListBox2.Items(0), DataRowView)(0)
                End If
            Else
                ' With one row this is its definicja. With none it is empty, and an empty page is
                ' written.
                definicja = ListBox2.Text
            End If

            ' Output mode truncates the file, so each selection overwrites the previous page.
            FileOpen(4, AppDomain.CurrentDomain.BaseDirectory & "\temp.html", OpenMode.Output)
            ' The definicja is inserted unescaped, so its own markup is rendered by the browser.
            Print(4, "<html><head><meta charset=" & Chr(34) & "cp1250" & Chr(34) & "> </head><body style=" & Chr(34) & "font-family: Verdana; font-size: 14px; background-color: white; color: Black" & Chr(34) & ">" & definicja & "</body></html>")
            ' The file is closed before navigating, so the browser reads the complete page.
            FileClose(4)
            WebBrowser1.Navigate(AppDomain.CurrentDomain.BaseDirectory & "temp.html")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Len(TextBox2.Text) > 1 Then loadbase()
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

    End Sub
    Private Sub TextBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.Click
        If TextBox2.Text = "Indeks polsko-niemiecki" Then
            TextBox2.Text = ""
        End If
    End Sub
    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        ' SuppressKeyPress stops the Enter key from reaching the text box after the search has
        ' run.
        If e.KeyCode = Keys.Enter And Len(TextBox2.Text) > 1 Then
            loadbase()
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Setting ListBox1.Text selects the item with that exact text. That raises
        ' ListBox1_SelectedIndexChanged and shows the definition of the chosen search hit.
        ListBox1.Text = ComboBox1.Text
    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Performs the update check: it downloads a word count and compares it with the number of
    ''' entries loaded in ListBox1. Only a larger remote count triggers the archive download,
    ''' extraction into the program folder and a restart.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Dim removeFileName As String

        Try
            My.Computer.Network.DownloadFile("http://www.dictionary-updates.example/update7/info.dat", AppDomain.CurrentDomain.BaseDirectory & "\info.dat")
            Dim NumberOfWords As Integer
            FileOpen(1, AppDomain.CurrentDomain.BaseDirectory & "\info.dat", OpenMode.Input)
            Do
                ' The loop keeps only the last line. Each line is converted to Integer, so a
                ' non-numeric line, or an empty file, raises an error that the Catch block
                ' reports.
                NumberOfWords = LineInput(1)

            Loop Until EOF(1)
            FileClose(1)
            removeFileName = AppDomain.CurrentDomain.BaseDirectory & "\info.dat"
            ' The count file is deleted before the comparison, so it is removed whether or not an
            ' update follows.
            Kill(removeFileName)
            If NumberOfWords > ListBox1.Items.Count Then


                Me.Cursor = Cursors.WaitCursor
                My.Computer.Network.DownloadFile("http://www.dictionary-updates.example/update7/sqlite.zip", AppDomain.CurrentDomain.BaseDirectory & "\sqlite.zip")
                Dim shell As Shell32.Shell = CreateObject("Shell.Application")
                Dim destination As Shell32.Folder = shell.NameSpace(AppDomain.CurrentDomain.BaseDirectory)
                Dim archive As Shell32.Folder = shell.NameSpace(AppDomain.CurrentDomain.BaseDirectory & "sqlite.zip")
                ' Option 16 answers yes to all shell prompts, so files from the archive replace
                ' existing ones of the same name.
                destination.CopyHere(archive.Items, 16)
                removeFileName = AppDomain.CurrentDomain.BaseDirectory & "sqlite.zip"
                Kill(removeFileName)
                Me.Cursor = Cursors.Default
                MsgBox("Aktualizacja zakończona. Program zostanie teraz zrestartowany.", , "Aktualizacja")
                ' Restarting reruns Form1_Load, which requeries the database and refreshes the
                ' word count.
                Application.Restart()
            Else
                MsgBox("Brak aktualizacji", , "Aktualizacja")

            End If
        Catch ex As Exception
            ' The cursor is reset here because the error may occur after the wait cursor was set.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub ToolTip1_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs)

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        ' Appends the selected headword as one line to ulubione.dat, creating the file if needed.
        ' Nothing is written when no entry is selected, and repeated additions are not filtered
        ' out.
        If ListBox1.Text = "" Then
        Else
            ' File number 1 is also used in Label3_Click, but each handler closes it before
            ' returning.
            FileOpen(1, AppDomain.CurrentDomain.BaseDirectory & "\ulubione.dat", OpenMode.Append)
            PrintLine(1, ListBox1.Text)

            FileClose(1)
        End If
    End Sub


    Private Sub Label5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.MouseEnter
        ' The offset of Label5.Height places the tooltip just below the label.
        ToolTip1.Show("Wyświetl ulubione", Label5, 0, Label5.Height)
    End Sub


    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        ' This uses the default instance, so repeated clicks show the same form instead of opening
        ' a new one.
        Form3.Show()
    End Sub


    Private Sub Label6_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.MouseEnter
        ToolTip4.Show("Quiz - nauka rodzajników", Label6, 0, Label6.Height)
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Form2.Show()
    End Sub

    Private Sub CheckBox1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.MouseEnter
        ToolTip3.Show("Dodaj hasło do ulubionych", Label4, 0, Label4.Height)

    End Sub

    Private Sub Label3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.MouseEnter
        ToolTip2.Show("Aktualizacja bazy haseł Słownika", Label3, 0, Label3.Height)
    End Sub


    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        Form4.Show()
    End Sub

    Private Sub Label7_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.MouseEnter
        ToolTip5.Show("O programie", Label7, 0, Label7.Height)
    End Sub
End Class
