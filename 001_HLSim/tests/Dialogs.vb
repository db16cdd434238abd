' Mono's Windows Forms is not meant for forms on several threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal dialogs a test opens, as a user would: a WinForms timer started before
''' the dialog ticks inside its message loop and hands each new form on top to answer.
''' </summary>
Friend Module Dialogs

    Friend Sub Answer(ByVal answerForm As Action(Of Form), ByVal openDialog As Action)
        Dim known As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   Dim top As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault()
                                   If top IsNot Nothing AndAlso Not known.Contains(top) Then
                                       known.Add(top)
                                       answerForm(top)
                                   End If
                               End Sub
        timer.Start()
        Try
            openDialog()
        Finally
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>Puts empty files of these names in the Manual folder beside the running program
    ''' for the length of the test.</summary>
    Friend Sub WithManuals(ByVal names As String(), ByVal test As Action)
        Dim folder As String = Path.Combine(Application.StartupPath, "Manual")
        Directory.CreateDirectory(folder)
        For Each name As String In names
            File.WriteAllText(Path.Combine(folder, name), "")
        Next
        Try
            test()
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

End Module
