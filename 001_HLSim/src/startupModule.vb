' Entry point that first scans the command-line arguments for "/u=<id>". When it finds one, it
' starts msiexec from the system folder with "/x <id>" and returns without opening any form.
' Otherwise it enables visual styles and runs the main HLSim form.
#Region " Imports "

Imports System

Imports System.Runtime.InteropServices

Imports System.IO

Imports System.Diagnostics

Imports System.Windows.Forms

#End Region

Module startupModule

    Public Sub Main()

        ''''Make sure we haven't asked this program to uninstall the Setup program
        ' used when error occured during Tasks -> Download files
        Dim args() As String
        args = Environment.GetCommandLineArgs
        For Each arg As String In args
            ' The first argument is the executable path, and an argument without "=" yields one
            ' segment and is skipped.
            Dim argSeg() As String = arg.Split("="c)
            If argSeg.Length < 2 Then
                Continue For
            End If

            ' The match ignores case, so "/U=…" also triggers, and only the first such argument is
            ' acted on.
            If argSeg(0).Equals("/u", StringComparison.CurrentCultureIgnoreCase) Then
                Dim msiId As String = argSeg(1)
                Dim systemFolder As String = Environment.GetFolderPath(System.Environment.SpecialFolder.System)
                ' Splitting on every "=" means argSeg(1) holds only the text before any second
                ' "=".
                Dim psi As New System.Diagnostics.ProcessStartInfo(systemFolder & System.IO.Path.DirectorySeparatorChar & "msiexec.exe", "/x " & msiId)
                System.Diagnostics.Process.Start(psi)
                System.Windows.Forms.Application.Exit()
                ' Returning here skips Application.Run, so no form is shown.
                Exit Sub
            End If
        Next

        Application.EnableVisualStyles()

        Application.Run(New Global.HLSim.HLSimLE.HLSim)

    End Sub

End Module
