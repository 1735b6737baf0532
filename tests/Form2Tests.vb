''' <summary>
''' Checks that a shown Form2 fills its text box with credits and takes its image and icon from the
''' form's resources, and that clicking a link or the image hands an exact address to the shell. The
''' click tests share ShellGets, which places an executable script named after the address in a
''' fresh temporary folder and makes that folder the working directory. It then fires the click
''' through Raise and waits for the script's mark file. Raise calls a non-public handler such as
''' OnClick by reflection, in place of a real user click.
''' </summary>
Public Class Form2Tests
    <Fact>
    Public Sub LoadFillsCreditsAndResources()
        Using form As New MusicBridge.Form2()
            form.Show()
            ' Controls looks a control up by its Name among the form's direct children.
            Dim credits As String = form.Controls("RichTextBox1").Text
            Assert.StartsWith("Music Bridge v2.0.1 by Alex Sample" & vbNewLine, credits)
            Assert.Contains("mailto:support@musicbridge.example", credits)
            Assert.Contains("http://musicbridge.example", credits)
            Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(MusicBridge.Form2))
            Assert.Equal(CType(resources.GetObject("PayPalImage.Image"), Image).Size, CType(form.Controls("PayPalImage"), PictureBox).Image.Size)
            Assert.Equal(CType(resources.GetObject("$this.Icon"), Icon).Size, form.Icon.Size)
        End Using
    End Sub

    <Fact>
    Public Sub ClickedLinkGoesToShell()
        ShellGets("mailto:support@musicbridge.example",
                  Sub(form) Raise(form.Controls("RichTextBox1"), "OnLinkClicked", New LinkClickedEventArgs("mailto:support@musicbridge.example")))
    End Sub

    <Fact>
    Public Sub PayPalImageGivesDonationAddressToShell()
        ShellGets("https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=donate%40musicbridge%2eexample&item_name=MusicBridge&no_shipping=0&no_note=1&tax=0&currency_code=USD&lc=US&bn=PP%2dDonationsBF&charset=UTF%2d8",
                  Sub(form) Raise(form.Controls("PayPalImage"), "OnClick", EventArgs.Empty))
    End Sub

    Private Shared Sub Raise(control As Control, method As String, e As EventArgs)
        ' GetMethod with Instance and NonPublic finds the control's protected handler, and
        ' invoking it raises the event as a real click would.
        control.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    ' Mono runs an address that names a program under the working directory, so a script there
    ' stands in for the browser and leaves a mark when the address reaches the shell unchanged.
    Private Shared Sub ShellGets(address As String, click As Action(Of MusicBridge.Form2))
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim script As String = Path.Combine(folder, address)
        Dim mark As String = Path.Combine(folder, "opened")
        ' Slashes in the address turn into nested folders, and all of them must exist before the
        ' script is written.
        Directory.CreateDirectory(Path.GetDirectoryName(script))
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch '" & mark & "'" & vbLf)
        Process.Start("chmod", "+x """ & script & """").WaitForExit()
        Dim before As String = Environment.CurrentDirectory
        ' A relative address resolves to the script only while the temporary folder is the working
        ' directory.
        Environment.CurrentDirectory = folder
        Try
            Using form As New MusicBridge.Form2()
                form.Show()
                click(form)
            End Using
            ' The script may finish after the form is disposed, so the mark is checked every 50 ms
            ' for up to five seconds.
            Dim deadline As Date = Date.Now.AddSeconds(5)
            While Not File.Exists(mark) AndAlso Date.Now < deadline
                Threading.Thread.Sleep(50)
            End While
            Assert.True(File.Exists(mark), address & " did not reach the shell")
        Finally
            ' The old directory is restored before the folder is deleted, so later tests do not
            ' start inside a removed path.
            Environment.CurrentDirectory = before
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
