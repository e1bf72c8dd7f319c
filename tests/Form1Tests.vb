''' <summary>
''' The jobs of the window, through Form1 as the program builds it, clicked as a user would.
''' Run under a display (xvfb-run -a), since Windows Forms and the clipboard need one.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Form1Tests

    Private Const Lenny As String = "( ͡° ͜ʖ ͡°)"

    Private Shared Sub Click(form As Form, name As String)
        CType(form.Controls(name), Button).PerformClick()
    End Sub

    Private Shared Function ShownForm() As Form1
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    <Test>
    Public Sub ProgramStartsAndKeepsItsWindowOpen()
        ' The program as the README starts it, from its own build folder.
        Dim exe = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "../../../../src/bin/Debug/net48/InstantLenny.exe"))
        Using program = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Dim exited = program.WaitForExit(5000)
            If Not exited Then program.Kill()
            Assert.That(exited, [Is].False, "the program stopped at start")
        End Using
    End Sub

    <Test>
    Public Sub EmoticonButtonPutsLennyOnTheClipboard()
        Clipboard.SetText("hello world")
        Using form = ShownForm()
            Click(form, "Button1")
        End Using
        Assert.That(Clipboard.GetText(), [Is].EqualTo(Lenny))
    End Sub

    <Test>
    Public Sub RestoreButtonPutsTheSavedTextBack()
        Clipboard.SetText("hello world")
        Using form = ShownForm()
            Click(form, "Button1")
            Click(form, "Button2")
        End Using
        Assert.That(Clipboard.GetText(), [Is].EqualTo("hello world"))

        ' Before any emoticon click there is nothing saved: the clipboard stays as it was.
        Clipboard.SetText("untouched")
        Using form = ShownForm()
            Assert.DoesNotThrow(Sub() Click(form, "Button2"))
        End Using
        Assert.That(Clipboard.GetText(), [Is].EqualTo("untouched"))
    End Sub

    <Test>
    Public Sub SteamLinkAsksTheSystemToOpenTheProfile()
        ' Under Mono, Process.Start with an address first runs a program of that name from a
        ' folder on PATH: one that leaves a marker stands in for the browser.
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim browser = Path.Combine(folder, "http:/steamcommunity.com/profiles/76561190000000001")
        Dim marker = Path.Combine(folder, "opened")
        Directory.CreateDirectory(Path.GetDirectoryName(browser))
        File.WriteAllText(browser, "#!/bin/sh" & vbLf & "touch '" & marker & "'" & vbLf)
        Process.Start("chmod", "+x """ & browser & """").WaitForExit()
        Dim oldPath = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", folder & Path.PathSeparator & oldPath)
        Try
            Using form = ShownForm()
                Dim link = CType(form.Controls("LinkLabel1"), LinkLabel)
                GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                    Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
            End Using
            Dim deadline = Date.Now.AddSeconds(5)
            While Not File.Exists(marker) AndAlso Date.Now < deadline
                Threading.Thread.Sleep(100)
            End While
            Assert.That(File.Exists(marker), "the profile's address was not opened")
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
