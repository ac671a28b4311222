Imports RunAsAdmin___Delphi

' Drives the program's own Form1 (My.Forms' default instance, as My.Application starts it) in a
' scratch folder that stands for a Delphi project folder, with the repo's stubs/ on PATH.
Public Class Form1Tests
    Implements IDisposable

    Public Sub New()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
        Directory.SetCurrentDirectory(folder.FullName)
        Dim stubs = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))
        Environment.SetEnvironmentVariable("PATH", stubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    Private Property Form1 As Form1
        Get
            Return RunAsAdmin___Delphi.My.MyProject.Forms.Form1
        End Get
        Set(value As Form1)
            RunAsAdmin___Delphi.My.MyProject.Forms.Form1 = value
        End Set
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Form1 = Nothing
    End Sub

    <Fact>
    Public Sub StartShowsForm1WithTheDefaultName()
        Dim seen As String = Nothing
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   t.Stop()
                                   Dim main As Form1 = Application.OpenForms(0)
                                   seen = String.Join(" ", main.noradio.Checked, main.customtext.Enabled, main.customtext.Text)
                                   main.Close()
                               End Sub
            t.Start()
            RunAsAdmin___Delphi.My.MyProject.Application.Run(New String() {})
        End Using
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
End Class
