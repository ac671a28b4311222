' Drives the program's own Form1 (My.Forms' default instance, as My.Application starts it) in a
' scratch folder that stands for a Delphi project folder, with the repo's stubs/ on PATH.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' PATH as it was before any test changed it; Dispose and the test that hides the stubs both
    ''' restore it from this value.
    ''' </summary>
    Private ReadOnly searchPath As String = Environment.GetEnvironmentVariable("PATH")

    ''' <summary>
    ''' Each test gets a fresh random temp folder as its working directory, so the relative file
    ''' names Form1 writes and the asserts read land there. The stubs folder is resolved four levels
    ''' up from the test output folder and put first on PATH so it wins lookups.
    ''' </summary>
    Public Sub New()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
        Directory.SetCurrentDirectory(folder.FullName)
        Dim stubs = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))
        Environment.SetEnvironmentVariable("PATH", stubs & Path.PathSeparator & searchPath)
    End Sub

    ''' <summary>
    ''' Goes through the default-instance property, so setting Nothing makes the next read create a
    ''' fresh Form1.
    ''' </summary>
    Private Property Form1 As Form1
        Get
            Return RunAsAdmin___Delphi.My.MyProject.Forms.Form1
        End Get
        Set(value As Form1)
            RunAsAdmin___Delphi.My.MyProject.Forms.Form1 = value
        End Set
    End Property

    ''' <summary>
    ''' Runs after each test, so no test sees another's form or PATH.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Form1 = Nothing
        Environment.SetEnvironmentVariable("PATH", searchPath)
    End Sub

    ' Runs a step whose dialogs are modal: each is closed as it shows, and its title and text kept.
    Private Function Dialogs(stepToRun As Action) As List(Of String)
        ' The step blocks while a modal dialog is up, but the dialog's own message loop still
        ' fires this timer, so the handler can read and close it.
        Dim seen As New List(Of String)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' ToArray takes a snapshot because closing a form changes
                                   ' OpenForms during enumeration.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                       If f Is Form1 Then Continue For
                                       ' Any form other than success must have a private instance
                                       ' field msgbox_text; otherwise GetField returns Nothing and
                                       ' the call throws.
                                       seen.Add(f.Text & ": " & If(TypeOf f Is success, DirectCast(f, success).codetext.Text,
                                           f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                       f.Close()
                                   Next
                               End Sub
            t.Start()
            stepToRun()
        End Using
        Return seen
    End Function

    <Fact>
    Public Sub StartShowsForm1WithTheDefaultName()
        Dim seen As String = Nothing
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' Application.Run blocks until its main form closes, so the
                                   ' handler stops the timer, reads the first open form and closes
                                   ' it to end the run.
                                   t.Stop()
                                   Dim main As Form1 = Application.OpenForms(0)
                                   seen = String.Join(" ", main.noradio.Checked, main.customtext.Enabled, main.customtext.Text)
                                   main.Close()
                               End Sub
            t.Start()
            RunAsAdmin___Delphi.My.MyProject.Application.Run(New String() {})
        End Using
        ' Booleans join as "True" and "False", giving radio state, box state and name in that
        ' order.
        Assert.Equal("True False adminfile", seen)
    End Sub

    <Fact>
    Public Sub NoRestoresTheDefaultNameAfterACustomOne()
        Form1.Show()
        Form1.yesradio.Checked = True
        Assert.True(Form1.customtext.Enabled)
        Form1.customtext.Text = "myproject"
        Form1.noradio.Checked = True
        Assert.False(Form1.customtext.Enabled)
        Assert.Equal("adminfile", Form1.customtext.Text)
    End Sub

    <Fact>
    Public Sub BuildWritesTheResourceAndShowsTheLineToAdd()
        Form1.Show()
        Dim seen = Dialogs(AddressOf Form1.Button2.PerformClick)
        Dim manifest = File.ReadAllBytes("adminfile.manifest")
        Assert.Equal(RunAsAdmin___Delphi.My.Resources.manifest, manifest)
        Assert.Contains("level=""requireAdministrator""", Text.Encoding.ASCII.GetString(manifest))
        ' In a Windows resource script, "1 24" declares resource ID 1 of the manifest type, read
        ' from the named file.
        Assert.Equal("1 24 ""adminfile.manifest""", File.ReadAllText("adminfile.rc").Trim())
        Assert.Contains(Text.Encoding.ASCII.GetString(manifest), Text.Encoding.ASCII.GetString(File.ReadAllBytes("adminfile.RES")))
        Assert.Equal({"Success: {$R 'adminfile.RES' 'adminfile.RC'}"}, seen)
    End Sub

    <Fact>
    Public Sub BuildReportsAnErrorWhenNoResIsMade()
        ' brcc32 is not on the PATH, and a .RES is left from an earlier build.
        Environment.SetEnvironmentVariable("PATH", searchPath)
        ' An empty leftover .RES that is gone afterwards shows the failed build deletes it.
        File.WriteAllText("adminfile.RES", "")
        Form1.Show()
        Assert.Equal({"Something Went Wrong: Error Occur"}, Dialogs(AddressOf Form1.Button2.PerformClick))
        Assert.False(File.Exists("adminfile.RES"))
    End Sub

    <Fact>
    Public Sub AboutNamesTheProgramAndItsAuthor()
        Form1.Show()
        Assert.Equal({"About: RunAsAdmin - Delphi" & vbNewLine & "Developed By Beltelio Torbefen"}, Dialogs(AddressOf Form1.Button3.PerformClick))
    End Sub
End Class
