''' <summary>
''' Keeps a list of favourites stored one per line in ulubione.dat in the application's base
''' directory: loading fills ListBox1 from the file, picking an item pushes its text to Form1's
''' list, and the buttons delete one entry or all, rewriting the file each time. Every handler opens
''' and closes file number 1 itself.
''' </summary>
Public Class Form2
    
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FileOpen(1, System.AppDomain.CurrentDomain.BaseDirectory & "\ulubione.dat", OpenMode.Input)
        Dim strBuf As String
        Do
            strBuf = LineInput(1)
            ' Skips blank lines, such as the placeholder written when the list is emptied.
            If Len(strBuf) > 0 Then
                ListBox1.Items.Add(strBuf)
            End If

        Loop Until EOF(1)
        FileClose(1)
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Setting a ListBox's Text selects Form1's item with matching text.
        Form1.ListBox1.Text = Me.ListBox1.Text
        
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim k As Integer
        ListBox1.Items.Remove(ListBox1.SelectedItem)
        ' Output mode truncates the file, so the whole remaining list is rewritten, in sorted
        ' order; an empty list leaves one blank line, as in Button2_Click.
        FileOpen(1, System.AppDomain.CurrentDomain.BaseDirectory & "\ulubione.dat", OpenMode.Output)
        For k = 0 To ListBox1.Items.Count - 1 Step 1
            PrintLine(1, ListBox1.Items(k))
        Next
        If ListBox1.Items.Count = 0 Then PrintLine(1, "")
        FileClose(1)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ListBox1.Items.Clear()
        FileOpen(1, System.AppDomain.CurrentDomain.BaseDirectory & "\ulubione.dat", OpenMode.Output)
        ' Writes a blank line that Form2_Load later skips.
        PrintLine(1, "")
        FileClose(1)
    End Sub
End Class
