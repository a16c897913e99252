''' <summary>Jobs 1 to 5 and 9: the start, the look-ups, the update and the About window.</summary>
Public Class MainWindowTests

    <Fact>
    Sub StartListsEveryHeadwordOfTheDatabase()
        Dim form = MainWindow()
        ' The test database holds 20 headwords, and Label1 reports the same count.
        Assert.Equal(20, form.ListBox1.Items.Count)
        Assert.Equal("Znaleziono wyrazów: 20", form.Label1.Text)
    End Sub

    <Fact>
    Sub TypingAHeadwordShowsItsDefinition()
        Dim form = MainWindow()
        Pick(form.ListBox1, "Baum")
        ' Typing Haus replaces the earlier pick of Baum, so the text box drives the list
        ' selection.
        form.TextBox1.Text = "Haus"
        Assert.Equal("Haus", form.ListBox1.Text)
        Assert.Contains(">Haus <i>n</i> <b>dom, budynek</b><", Shown())
    End Sub

    <Fact>
    Sub CaseOfTheSelectedHeadwordChoosesBetweenTwoDefinitions()
        Dim form = MainWindow()
        ' Pick matches case-sensitively, so Essen and essen are two entries with different
        ' definitions.
        Pick(form.ListBox1, "Essen")
        Assert.Contains(">Essen <i>n</i> <b>jedzenie, posiłek</b><", Shown())
        Pick(form.ListBox1, "essen")
        Assert.Contains(">essen <i>v</i> <b>jeść</b><", Shown())
    End Sub

    <Fact>
    Sub FunctionKeysTypeGermanLettersAndEscapeClears()
        Dim form = MainWindow()
        form.TextBox1.Text = ""
        For Each key In {Keys.F1, Keys.F2, Keys.F3, Keys.F4}
            ' F1 to F4 type ä, ö, ü and ß in that order, which gives the string checked below.
            Raise(form.TextBox1, "OnKeyDown", New KeyEventArgs(key))
        Next
        Assert.Equal("äöüß", form.TextBox1.Text)
        Raise(form.TextBox1, "OnKeyDown", New KeyEventArgs(Keys.Escape))
        Assert.Equal("", form.TextBox1.Text)
    End Sub

    <Fact>
    Sub PolishWordListsItsHeadwordsAndPickingOneShowsIt()
        Dim form = MainWindow()
        ' Unchecked selects the exact index, where only whole Polish equivalents match.
        form.CheckBox1.Checked = False
        form.TextBox2.Text = "Indeks polsko-niemiecki"
        ' The click clears the placeholder text so a word can be typed.
        Click(form.TextBox2)
        Assert.Equal("", form.TextBox2.Text)
        form.TextBox2.Text = "budynek"
        Raise(form.TextBox2, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal({"Gebäude", "Haus"}, Found(form))
        ' Setting -1 first makes the next assignment a real change, so the selection handler runs
        ' even if Gebäude was already selected.
        form.ComboBox1.SelectedIndex = -1
        form.ComboBox1.SelectedIndex = form.ComboBox1.FindStringExact("Gebäude")
        Assert.Equal("Gebäude", form.ListBox1.Text)
        Assert.Contains(">Gebäude <i>n</i> <b>budynek</b><", Shown())
    End Sub

    <Fact>
    Sub ExactIndexTakesWholeEquivalentsFullTakesAnyAndOneLetterNothing()
        Dim form = MainWindow()
        form.CheckBox1.Checked = False
        form.TextBox2.Text = "dom"
        ' "dom" matches only Haus as a whole equivalent, while the full index checked below also
        ' finds Dach.
        form.Button1.PerformClick()
        Assert.Equal({"Haus"}, Found(form))
        form.CheckBox1.Checked = True
        form.Button1.PerformClick()
        Assert.Equal({"Dach", "Haus"}, Found(form))
        form.CheckBox1.Checked = False
        ' A one-letter query, by button or by Enter, leaves the earlier results Dach and Haus in
        ' place.
        form.TextBox2.Text = "d"
        form.Button1.PerformClick()
        Raise(form.TextBox2, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal({"Dach", "Haus"}, Found(form))
    End Sub

    <Fact>
    Sub UpdateFindsNoneWithNoGreaterNumberOnTheLastLineAndReportsAFailedDownload()
        Dim form = MainWindow()
        Dim served As String = Path.Combine(Path.GetTempPath(), "slownik-update")
        Directory.CreateDirectory(Path.Combine(served, "update7"))
        ' The last line equals the current headword count, so there is no greater number and no
        ' update, even though the first line is 999.
        File.WriteAllLines(Path.Combine(served, "update7", "info.dat"), {"999", CStr(form.ListBox1.Items.Count)})
        ' Binding to port 0 makes the system choose a free port, which is released and handed to
        ' the stub server; the sleep gives it time to listen.
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        Dim server As New Threading.Thread(Sub() UpdateServer.UpdateServer.Main({served, CStr(port)})) With {.IsBackground = True}
        server.Start()
        Threading.Thread.Sleep(500)
        ' The proxy routes the program's HTTP requests to the stub server, which reads the full
        ' URL from the request line.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & port)
        Assert.Equal("Brak aktualizacji", MessageOf(Sub() Click(form.Label3)))
        Assert.False(File.Exists(InFolder("info.dat")))
        ' A count one greater means an update, so the program tries to download a file the stub
        ' lacks; the 404 must be reported and the cursor restored.
        File.WriteAllText(Path.Combine(served, "update7", "info.dat"), CStr(form.ListBox1.Items.Count + 1))
        Assert.Contains("404", MessageOf(Sub() Click(form.Label3)))
        Assert.Equal(Cursors.Default, form.Cursor)
    End Sub

    <Fact>
    Sub AboutLabelOpensTheAboutWindow()
        Click(MainWindow().Label7)
        Assert.True(MyProject.Forms.Form4.Visible)
        Assert.Equal("O programie", MyProject.Forms.Form4.Text)
        MyProject.Forms.Form4.Close()
    End Sub

    Private Function Found(form As Global.slownik.Form1) As String()
        ' Sorts the display texts so that the assertions do not depend on the combo box's order.
        Return form.ComboBox1.Items.Cast(Of Object)().Select(Function(item) form.ComboBox1.GetItemText(item)).OrderBy(Function(word) word).ToArray()
    End Function

End Class
