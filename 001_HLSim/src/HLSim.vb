Namespace HLSimLE
    Public Class HLSim

        Private Sub btnRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecord.Click

            Using dlg As New Record
                dlg.ShowDialog(Me)
            End Using

        End Sub

        Private Sub btnHelpLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpLanguage.Click

            Using dlg As New SelectDefault
                dlg.ShowDialog(Me)
            End Using
            ' A custom Sub Main runs no application framework to save settings on exit, so the
            ' chosen language is saved here for the next start.
            My.Settings.Save()

        End Sub
    End Class
End Namespace
