''' <summary>
''' Checks that each main-window button opens its own modal dialog. One Answer call per button
''' closes whatever form comes up and notes its type, so the order of types shows which button
''' opened which.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub ButtonsOpenRecordAndHelpLanguage()
        Dim opened As New List(Of Type)
        ' The chooser needs at least one manual to open without a listing error.
        WithManuals({"English.chm"},
            Sub()
                Using main As New Global.HLSim.HLSimLE.HLSim
                    main.Show()
                    Dim closeIt As Action(Of Form) = Sub(dlg)
                                                         opened.Add(dlg.GetType())
                                                         dlg.Close()
                                                     End Sub
                    Answer(closeIt, AddressOf main.btnRecord.PerformClick)
                    Answer(closeIt, AddressOf main.btnHelpLanguage.PerformClick)
                End Using
            End Sub)
        Assert.Equal({GetType(Record), GetType(SelectDefault)}, opened)
    End Sub

End Class
