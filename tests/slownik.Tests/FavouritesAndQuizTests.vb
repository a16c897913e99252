''' <summary>Jobs 6 to 8: the favourites and the article quiz.</summary>
Public Class FavouritesAndQuizTests

    <Fact>
    Sub AddingAppendsTheSelectedHeadwordAndNothingWithoutOne()
        ' One empty line: a file that holds no favourites yet but still has a line.
        File.WriteAllText(InFolder("ulubione.dat"), vbCrLf)
        ' A new instance rather than the default one, so no headword is selected when Label4 is
        ' clicked.
        Using started As New Global.slownik.Form1()
            started.Show()
            Click(started.Label4)
        End Using
        ' Reading back a lone line break gives one empty string, so nothing was appended without a
        ' selection.
        Assert.Equal({""}, File.ReadAllLines(InFolder("ulubione.dat")))
        Dim form = MainWindow()
        Pick(form.ListBox1, "Haus")
        Click(form.Label4)
        Assert.Equal({"", "Haus"}, File.ReadAllLines(InFolder("ulubione.dat")))
    End Sub

    <Fact>
    Sub FavouritesWindowListsShowsRemovesAndClearsAndKeepsALineWhenTheLastIsRemoved()
        ' The leading empty line is not listed, and the rest come out sorted, as the assertion
        ' below expects.
        File.WriteAllLines(InFolder("ulubione.dat"), {"", "Stadt", "Baum"})
        Dim form = MainWindow()
        Click(form.Label5)
        Dim favourites = MyProject.Forms.Form2
        Assert.Equal({"Baum", "Stadt"}, favourites.ListBox1.Items.Cast(Of String)())
        ' Selecting in the favourites window also selects the headword in the main list and writes
        ' its definition into temp.html.
        favourites.ListBox1.SelectedItem = "Stadt"
        Assert.Equal("Stadt", form.ListBox1.Text)
        Assert.Contains(">Stadt <i>f</i> <b>miasto</b><", Shown())
        ' Button1 removes the selected favourite, and Button2 clears them all, which leaves one
        ' empty line in the file.
        favourites.Button1.PerformClick()
        Assert.Equal({"Baum"}, File.ReadAllLines(InFolder("ulubione.dat")))
        favourites.Button2.PerformClick()
        Assert.Empty(favourites.ListBox1.Items)
        Assert.Equal({""}, File.ReadAllLines(InFolder("ulubione.dat")))
        favourites.Close()
        Click(form.Label5)
        Assert.Empty(MyProject.Forms.Form2.ListBox1.Items)
        MyProject.Forms.Form2.Close()
        ' Here the file has no leading empty line, yet removing its only entry must still leave
        ' one empty line.
        File.WriteAllLines(InFolder("ulubione.dat"), {"Baum"})
        Click(form.Label5)
        MyProject.Forms.Form2.ListBox1.SelectedItem = "Baum"
        MyProject.Forms.Form2.Button1.PerformClick()
        Assert.Equal({""}, File.ReadAllLines(InFolder("ulubione.dat")))
        MyProject.Forms.Form2.Close()
    End Sub

    <Fact>
    Sub QuizScoresARightAndAWrongArticle()
        Click(MainWindow().Label6)
        Dim quiz = MyProject.Forms.Form3
        Dim nouns As String() = File.ReadAllLines(InFolder("rodz1.txt"))
        Dim articles As String() = File.ReadAllLines(InFolder("rodz2.txt"))
        Dim buttons As New Dictionary(Of String, Label) From {{"der", quiz.Label7}, {"die", quiz.Label8}, {"das", quiz.Label9}}

        ' rodz1.txt and rodz2.txt are parallel: the noun's line index in one gives its article in
        ' the other, and that picks the right button.
        Click(buttons(articles(Array.IndexOf(nouns, quiz.Label2.Text))))
        Assert.Equal("Dobrze!", quiz.Label4.Text)

        Dim noun As String = quiz.Label2.Text
        Dim article As String = articles(Array.IndexOf(nouns, noun))
        ' Any button other than the right article answers wrongly, so one right out of two tries
        ' scores 50%.
        Click(buttons.First(Function(button) button.Key <> article).Value)
        Assert.Equal("Źle. Powinno być: " & article & " " & noun, quiz.Label4.Text)
        Assert.Equal("Prób:  2", quiz.Label3.Text)
        Assert.Equal("Udanych:  1", quiz.Label5.Text)
        Assert.Equal("Wynik:  50%", quiz.Label6.Text)
        quiz.Close()
    End Sub

End Class
