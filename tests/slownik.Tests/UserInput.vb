<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Raises the forms' events as a user's input does, on the program's own default instances.</summary>
Module UserInput

    ''' <summary>A file of the program's folder, where it reads and writes its files.</summary>
    Function InFolder(name As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name)
    End Function

    ''' <summary>The main window, shown (and so loaded) as at the start.</summary>
    Function MainWindow() As Global.slownik.Form1
        Dim form As Global.slownik.Form1 = Global.slownik.My.MyProject.Forms.Form1
        form.Show()
        Return form
    End Function

    ''' <summary>Calls a control's protected On... method, as the click or key a user gives.</summary>
    Sub Raise(control As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    Sub Click(control As Control)
        Raise(control, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Selects the headword as a click in the list does; the match is case-sensitive.</summary>
    Sub Pick(list As ListBox, headword As String)
        For i As Integer = 0 To list.Items.Count - 1
            If list.GetItemText(list.Items(i)) = headword Then list.SelectedIndex = i
        Next
    End Sub

    Function Shown() As String
        Return File.ReadAllText(InFolder("temp.html"))
    End Function

    ''' <summary>Runs action, closes the message box that it shows and gives that box's text
    ''' (Mono's message box form keeps it in msgbox_text).</summary>
    Function MessageOf(action As Action) As String
        Dim text As String = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each form As Form In Application.OpenForms
                                       Dim field = form.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                       If field IsNot Nothing Then
                                           text = CStr(field.GetValue(form))
                                           form.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Stop()
        Return text
    End Function

End Module
