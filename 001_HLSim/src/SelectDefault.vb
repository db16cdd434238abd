' Lists the help manuals available to the user and lets them pick the default one. On load, each
' .chm file in the Manual folder under the startup path becomes a radio button, stacked 20 pixels
' apart. The button matching the saved DefaultHelp setting is checked, with English used when the
' setting is empty, and the form is sized to fit. Each button gets a click handler that writes its
' text back to that setting. Any listing error shows a message and closes the form.
Imports System.IO
Public Class SelectDefault

    Private Sub SelectDefault_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sDirName As String = Application.StartupPath & "\Manual\"
        Try
            Dim dir As New DirectoryInfo(sDirName)

            ' Get a reference to each file in the specified directory.
            Dim fi As FileInfo
            Dim files() As FileInfo = dir.GetFiles()

            Dim defaultHelp As String = My.Settings.DefaultHelp
            If defaultHelp.Equals("") Then
                defaultHelp = "English"
            End If

            ManualNamePanel.Controls.Clear()
            Dim rbCount As Integer = 0

            For Each fi In files
                ' Equals is case-sensitive, so a file ending in ".CHM" is not listed.
                If fi.Extension.Equals(".chm") Then
                    Dim rb As RadioButton = New RadioButton
                    ' Dropping the last four characters turns "English.chm" into "English", the
                    ' same form the setting stores and compares against.
                    rb.Text = fi.Name.Substring(0, fi.Name.Length - 4)
                    rb.Location = New Point(20, rbCount)
                    rbCount += 20
                    ManualNamePanel.Controls.Add(rb)
                    If defaultHelp.Equals(rb.Text) Then
                        rb.Checked = True
                    End If
                    AddHandler rb.Click, AddressOf HandleDynamicRbClick
                End If
            Next

            ' The height grows by 20 per manual, so three manuals give rbCount 60 and a height of
            ' 225.
            Me.Size = New Size(200, rbCount + 165)
        Catch Ex As Exception
            MessageBox.Show("Error getting a listing of available Help manuals..." & Ex.Message, "Listing Error", MessageBoxButtons.OK)
            Me.Close()
        End Try
    End Sub

    Private Sub HandleDynamicRbClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The sender is the radio button that was clicked, so the setting receives its
            ' extension-free file name.
            My.Settings.DefaultHelp = CType(sender, RadioButton).Text
        Catch ex2 As Exception
            MessageBox.Show("Error setting default Help manual..." & ex2.Message, "Setting Error", MessageBoxButtons.OK)
        End Try
    End Sub

End Class
