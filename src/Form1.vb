' Writes a manifest file and a one-line resource script named after a base name, then runs brcc32
' to compile them into a .RES file and shows a Delphi {$R} directive to copy. The radio buttons
' choose between a typed base name and the fixed default, and the generate handler reports the
' result with a dialog or an error box.
Imports System.IO

Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Checking noradio fires its CheckedChanged handler, which fills in the default base name.
        noradio.Checked = True
        customtext.Enabled = False


    End Sub

    ''' <summary>
    ''' Only unlocks the text box; the default name stays until the user edits it.
    ''' </summary>
    Private Sub yesradio_CheckedChanged(sender As Object, e As EventArgs) Handles yesradio.CheckedChanged
        If yesradio.Checked = True Then
            customtext.Enabled = True
        End If


    End Sub

    Private Sub noradio_CheckedChanged(sender As Object, e As EventArgs) Handles noradio.CheckedChanged
        If noradio.Checked = True Then
            customtext.Enabled = False
            customtext.Text = "adminfile"
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Errors are skipped, so a failed write or a missing brcc32 shows up only as the .RES
        ' check below failing: a .RES from an earlier build is deleted before brcc32 runs.
        On Error Resume Next
        ' Nothing re-enables the radios, so the name mode is fixed after the first run.
        yesradio.Enabled = False
        noradio.Enabled = False
        Dim manifest As String = customtext.Text & ".manifest"
        File.Delete(manifest)
        File.WriteAllBytes(manifest, My.Resources.manifest)
        Dim rcFile As String = customtext.Text & ".rc"
        Dim writer As New StreamWriter(rcFile, False)
        ' Type 24 marks a manifest resource; with the default name this writes 1 24
        ' "adminfile.manifest".
        writer.WriteLine("1 24 """ & customtext.Text & ".manifest""")
        writer.Close()
        Dim baseName As String = customtext.Text

        lblcopy.Text = "{$R '" & baseName & ".RES' '" & baseName & ".RC'}"

        File.Delete(baseName & ".RES")
        Dim startInfo As New ProcessStartInfo("brcc32", """" & baseName & ".RC"" -fo""" & baseName & ".RES""")
        startInfo.WindowStyle = ProcessWindowStyle.Minimized
        Dim compiler As Process = Process.Start(startInfo)
        ' Waiting ensures the .RES check sees the finished compiler output.
        compiler.WaitForExit()
        If (File.Exists(baseName & ".RES")) Then
            successshow()

        Else
            MsgBox("Error Occur", MsgBoxStyle.Critical, "Something Went Wrong")

        End If

    End Sub
    Private Sub successshow()
        Dim successDialog As New success
        successDialog.ShowDialog()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        MsgBox("RunAsAdmin - Delphi" & vbNewLine _
               & "Developed By Beltelio Torbefen", vbInformation, "About")

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        Process.Start("https://www.belteliotorbefen.org")


    End Sub
End Class
