Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Media
Public Class Record

    Private Declare Function mciSendString Lib "winmm.dll" Alias _
        "mciSendStringA" (ByVal lpstrCommand As String, _
        ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, _
        ByVal hwndCallback As Integer) As Integer

    ''' <summary>
    ''' The button's Text doubles as the recorder state, so the "Start" and "Stop" strings tested
    ''' below must match the captions set in each branch.
    ''' </summary>
    Private Sub btnRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecord.Click

        Dim sSource As String
        Dim sTarget As String

        If btnRecord.Text = "Start" Then

            btnRecord.Text = "Stop"
            GroupBox1.Text = "Recording"
            btnRecord.FlatStyle = Windows.Forms.FlatStyle.Standard
            btnRecord.Image = My.Resources.Stop_icon
            btnClose.Enabled = False

            'Open sound
            ' Every MCI command refers to the device by the alias "recsound", so open, record,
            ' pause, save and close must all use the same name.
            mciSendString("open new Type waveaudio Alias recsound", "", 0, 0)
            'Start recording
            mciSendString("record recsound", "", 0, 0)

        ElseIf btnRecord.Text = "Stop" Then

            'Pause the sound
            ' Pausing keeps the captured audio in the open device, so the save command below can
            ' still write it.
            mciSendString("pause recsound", "", 0, 0)
            btnRecord.Text = "Start"
            btnRecord.Image = My.Resources.Record_Red_icon
            btnRecord.FlatStyle = Windows.Forms.FlatStyle.Standard
            GroupBox1.Text = "Standing by"
            btnClose.Enabled = True

            ' The temporary file is put at the root of the drive that holds the temporary folder,
            ' for example "C:\rec.wav" on Windows and "/rec.wav" under Mono.
            sSource = Path.GetPathRoot(Path.GetTempPath()) & "rec.wav"
            SaveFileDialog1.Title = "Save Recording As..."
            SaveFileDialog1.InitialDirectory = Application.StartupPath & "\Sounds" & "\"
            SaveFileDialog1.Filter = "Wave (*.wav)|*.wav"
            If (SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then

                'First do a temporary save of the file on the system drive
                sTarget = SaveFileDialog1.FileName

                'Save sound

                Try
                    ' mciSendString returns zero on success, so any nonzero error code is treated
                    ' as True here.
                    If mciSendString("save recsound " & sSource, "", 0, 0) Then
                        MessageBox.Show("Problem creating sound. Please check all paths")
                        mciSendString("close recsound", "", 0, 0)
                    Else
                        'Close the object
                        ' Closing releases the alias so a later Start can open "recsound" again.
                        mciSendString("close recsound", "", 0, 0)

                        ' Overwrite is True, so an existing file with the chosen name is replaced.
                        File.Copy(sSource, sTarget, True)
                        File.Delete(sSource)

                    End If
                Catch ex As Exception
                    Throw New Exception("This is the error: " & ex.Message)
                End Try
            Else
                ' Nothing is saved, so release the alias for the next Start.
                mciSendString("close recsound", "", 0, 0)
            End If
        End If

    End Sub


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub
End Class
