''' <summary>
''' Checks the start-up disclaimer: each test resets shared state and queues a click on the
''' disclaimer's accept or exit button, then shows frmMain and checks whether the main window stays
''' usable.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub AcceptingTheDisclaimerEnablesTheMainWindowWithItsSixMenus()
        Reset()
        ' Queued before Show; the Reset timer clicks it once a visible Disclaimer appears.
        WhenShown(Of Disclaimer)(Sub(f) f.cmdAccept.PerformClick())
        Dim frm As New frmMain
        frm.Show()
        Assert.True(frm.Enabled)
        Assert.NotNull(frm.BackgroundImage)
        ' Ampersands are stripped so mnemonic markers don't affect the comparison, which also
        ' checks the menus' order.
        Assert.Equal({"File", "Software Parameters", "Input Data", "Analysis", "Output", "Help"},
                     frm.MenuFile.Owner.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text.Replace("&", "")).ToArray())
        frm.Close()
    End Sub

    <Fact>
    Public Sub DecliningTheDisclaimerClosesTheMainWindow()
        Reset()
        WhenShown(Of Disclaimer)(Sub(f) f.cmdExit.PerformClick())
        Dim frm As New frmMain
        frm.Show()
        Application.DoEvents()
        Assert.False(Disclaimer_Accepted)
        ' Either a disposed or a merely hidden main window passes.
        Assert.True(frm.IsDisposed OrElse Not frm.Visible)
    End Sub

End Class
