''' <summary>
''' Runs a German noun-article quiz. On load it reads nouns and their articles from two parallel
''' text files into Lista and Rodzajniki, then uses the clock to choose the index Numer and shows
''' that noun in Label2. Each of three clickable labels answers "der", "die" or "das". A click
''' checks the article at Numer, updates the attempt, success and percentage labels, and then
''' chooses the next Numer from the clock. Closing or leaving the form clears both lists and the
''' counters.
''' </summary>
Public Class Form3

    ''' <summary>
    ''' Lista holds the nouns and Rodzajniki their articles; both are filled together, so the same
    ''' index gives a noun and its article.
    ''' </summary>
    Dim Lista As New ArrayList    
    Dim Rodzajniki As New ArrayList
    ''' <summary>
    ''' Prob counts answers, Udanych counts correct ones, and Wynik is their truncated percentage.
    ''' </summary>
    Dim Prob As Integer
    Dim Udanych As Integer
    Dim Wynik As Integer
    Dim Odpowiedz As String
    ''' <summary>
    ''' Numer is the index of the noun on screen; Numer2 keeps the previous index so a click can
    ''' avoid showing it again.
    ''' </summary>
    Dim Numer As Integer
    Dim Numer2 As Integer
    ''' <summary>
    ''' Czas is untyped, so it holds the Double that the division produces.
    ''' </summary>
    Dim Czas

    Private Sub Form3_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing here means a later Load fills empty lists and starts the score at zero instead
        ' of appending to old data.
        Lista.Clear()
        Rodzajniki.Clear()
        Wynik = 0
        Prob = 0
        Udanych = 0
    End Sub

    Private Sub Form3_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Lista.Clear()
        Rodzajniki.Clear()
        Wynik = 0
        Prob = 0
        Udanych = 0
    End Sub

    Private Sub Form3_Leave(sender As Object, e As System.EventArgs) Handles Me.Leave
        Lista.Clear()
        Rodzajniki.Clear()
        Wynik = 0
        Prob = 0
        Udanych = 0
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Slowo As String
        Dim Rodzajnik As String

        ' Both files come from the application's folder; line n of rodz1.txt is a noun and line n
        ' of rodz2.txt is its article.
        FileOpen(1, System.AppDomain.CurrentDomain.BaseDirectory & "\rodz1.txt", OpenMode.Input)
        FileOpen(2, System.AppDomain.CurrentDomain.BaseDirectory & "\rodz2.txt", OpenMode.Input)

        ' The test comes after the body, so one line is read from each file before EOF is checked;
        ' only the end of rodz1.txt stops the loop.
        Do
            Slowo = LineInput(1)
            Rodzajnik = LineInput(2)
            Lista.Add(Slowo)
            Rodzajniki.Add(Rodzajnik)
        Loop Until EOF(1)

        FileClose(1)
        FileClose(2)

        ' Czas is the smaller of minute and second divided by the larger, so it lies between 0 and
        ' 1 (0 at minute 0, second 0). At minute 12, second 48 it is 0.25, and with 40 nouns Numer
        ' becomes 10.
        If Second(TimeOfDay) > Minute(TimeOfDay) Then
            Czas = Minute(TimeOfDay) / Second(TimeOfDay)
        Else
            Czas = Second(TimeOfDay) / Math.Max(Minute(TimeOfDay), 1)
        End If
        Numer = Math.Abs(Int(Lista.Count * Czas))
        ' Czas reaches 1 when minute equals second, which makes Numer equal Lista.Count; halving
        ' brings it into range, e.g. 40 becomes 20.
        If Numer >= Lista.Count Then Numer = Numer / 2

        Label2.Text = Lista(Numer)

        
    End Sub   

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

        ' This label answers "der"; the answer is compared exactly with the article at the index
        ' on screen.
        Prob = Prob + 1
        Odpowiedz = Rodzajniki(Numer)
        If Odpowiedz = "der" Then
            Udanych = Udanych + 1
            Label4.Text = "Dobrze!"
        Else
            Label4.Text = "Źle. Powinno być: " & Odpowiedz & " " & Lista(Numer)
        End If
        ' The percentage is truncated, not rounded: 2 right out of 3 gives 66.
        Wynik = Int(100 * (Udanych / Prob))

        ' Str puts a leading space before non-negative numbers, so no space is written after the
        ' colons.
        Label3.Text = "Prób: " & Str(Prob)
        Label5.Text = "Udanych: " & Str(Udanych)
        Label6.Text = "Wynik: " & Str(Wynik) & "%"

        If Second(TimeOfDay) > Minute(TimeOfDay) Then
            Czas = Minute(TimeOfDay) / Second(TimeOfDay)
        Else
            Czas = Second(TimeOfDay) / Math.Max(Minute(TimeOfDay), 1)
        End If

        ' The next index comes from the clock again. It is halved if it repeats the previous index
        ' or exceeds Lista.Count - 2, so with 40 nouns an index of 40 becomes 20.
        Numer2 = Numer
        Numer = Math.Abs(Int(Lista.Count * Czas))

        If Numer = Numer2 Then Numer = Int(Numer / 2)
        If Numer > (Lista.Count - 2) Then Numer = Int(Numer / 2)

        Label2.Text = Lista(Numer)
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

        ' This handler follows the same steps as the "der" handler, but this label answers "die".
        Prob = Prob + 1
        Odpowiedz = Rodzajniki(Numer)
        If Odpowiedz = "die" Then
            Udanych = Udanych + 1
            Label4.Text = "Dobrze!"
        Else
            Label4.Text = "Źle. Powinno być: " & Odpowiedz & " " & Lista(Numer)
        End If
        Wynik = Int(100 * (Udanych / Prob))

        Label3.Text = "Prób: " & Str(Prob)
        Label5.Text = "Udanych: " & Str(Udanych)
        Label6.Text = "Wynik: " & Str(Wynik) & "%"

        If Second(TimeOfDay) > Minute(TimeOfDay) Then
            Czas = Minute(TimeOfDay) / Second(TimeOfDay)
        Else
            Czas = Second(TimeOfDay) / Math.Max(Minute(TimeOfDay), 1)
        End If

        Numer2 = Numer
        Numer = Math.Abs(Int(Lista.Count * Czas))

        If Numer = Numer2 Then Numer = Int(Numer / 2)
        If Numer > (Lista.Count - 2) Then Numer = Int(Numer / 2)

        Label2.Text = Lista(Numer)
    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

        ' Same steps again, with this label answering "das".
        Prob = Prob + 1
        Odpowiedz = Rodzajniki(Numer)
        If Odpowiedz = "das" Then
            Udanych = Udanych + 1
            Label4.Text = "Dobrze!"
        Else
            Label4.Text = "Źle. Powinno być: " & Odpowiedz & " " & Lista(Numer)
        End If
        Wynik = Int(100 * (Udanych / Prob))

        Label3.Text = "Prób: " & Str(Prob)
        Label5.Text = "Udanych: " & Str(Udanych)
        Label6.Text = "Wynik: " & Str(Wynik) & "%"

        If Second(TimeOfDay) > Minute(TimeOfDay) Then
            Czas = Minute(TimeOfDay) / Second(TimeOfDay)
        Else
            Czas = Second(TimeOfDay) / Math.Max(Minute(TimeOfDay), 1)
        End If

        Numer2 = Numer
        Numer = Math.Abs(Int(Lista.Count * Czas))

        If Numer = Numer2 Then Numer = Int(Numer / 2)
        If Numer > (Lista.Count - 2) Then Numer = Int(Numer / 2)

        Label2.Text = Lista(Numer)
    End Sub
End Class
