''' <summary>
''' Records real sound through the Record form and checks what stopping does. Each recording lasts
''' about a second and ends with a click that opens a save dialog, answered by SaveAs or by cancel.
''' Each test instance saves into its own random folder under the temporary path.
''' </summary>
Public Class RecordTests

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly target As String = Path.Combine(folder, "mine.wav")
    ''' <summary>
    ''' The device's temporary file at the root of the temporary path's drive; it must be gone after
    ''' a save, and the second test blocks it with a folder.
    ''' </summary>
    Private ReadOnly temporary As String = Path.GetPathRoot(Path.GetTempPath()) & "rec.wav"

    Public Sub New()
        Directory.CreateDirectory(folder)
    End Sub

    ''' <summary>Records for a second, then stops and answers the dialogs that follow.</summary>
    Private Function RecordASecond(ByVal answerForm As Action(Of Form)) As Record
        Dim rec As New Record
        rec.Show()
        rec.btnRecord.PerformClick()
        ' Keeps recording for a second so the saved data is not empty.
        Threading.Thread.Sleep(1000)
        ' The second click stops recording and opens the save dialog, so it runs under Answer.
        Answer(answerForm, AddressOf rec.btnRecord.PerformClick)
        Return rec
    End Function

    Private Sub SaveAs(ByVal dlg As Form)
        ' The save dialog's only editable drop-down combo box takes the file name.
        dlg.Controls.OfType(Of ComboBox)().Single(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = target
        CType(dlg.AcceptButton, Button).PerformClick()
    End Sub

    <Fact>
    Public Sub StopSavesTheRecordingAsTheChosenFile()
        Using rec As Record = RecordASecond(AddressOf SaveAs)
            Dim wav As Byte() = File.ReadAllBytes(target)
            ' A WAV file begins with RIFF at offset 0 and has WAVE at offset 8.
            Assert.Equal("RIFF", Text.Encoding.ASCII.GetString(wav, 0, 4))
            Assert.Equal("WAVE", Text.Encoding.ASCII.GetString(wav, 8, 4))
            ' In the standard 44-byte header, offset 40 holds the data chunk size, so a value
            ' above zero means audio was captured.
            Assert.True(BitConverter.ToInt32(wav, 40) > 0)
            Assert.False(File.Exists(temporary))
            Assert.Equal("Start", rec.btnRecord.Text)
            Assert.Equal("Standing by", rec.GroupBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NothingIsWrittenWhenCancelledOrWhenTheTemporarySaveFailsAndTheNextRecordingStartsAfresh()
        RecordASecond(Sub(dlg) CType(dlg.CancelButton, Button).PerformClick()).Dispose()
        Assert.Empty(Directory.GetFiles(folder))

        ' A folder in the temporary file's place makes the device's save fail.
        Directory.CreateDirectory(temporary)
        Dim messages As New List(Of String)
        Try
            ' The save dialog is recognised by its title; any other form is the error box, which
            ' is noted and closed.
            RecordASecond(Sub(dlg)
                              If dlg.Text = "Save Recording As..." Then
                                  SaveAs(dlg)
                              Else
                                  messages.Add(dlg.GetType().Name)
                                  dlg.Close()
                              End If
                          End Sub).Dispose()
        Finally
            ' Removing the blocking folder in Finally keeps later saves from failing even if the
            ' recording throws.
            Directory.Delete(temporary)
        End Try
        Assert.False(File.Exists(target))
        ' Mono's message box draws its text itself: the code's "Problem creating sound" message.
        Assert.Equal({"MessageBoxForm"}, messages)

        ' Only this second is saved, none of the two recordings before it.
        RecordASecond(AddressOf SaveAs).Dispose()
        Assert.True(BitConverter.ToInt32(File.ReadAllBytes(target), 40) < 2 * 11025)
    End Sub

End Class
