''' <summary>The Qlog menu and the Qlog viewer, on the log beside racer.exe.</summary>
Public Class QlogTests

    <Fact>
    Public Sub ViewSaysTheLogIsMissingOrEmptyOrListsItsLinesByTagAndOpenSaysWhenItIsGone()
        Dim strRoot = NewRacer()
        Dim frm = Start(strRoot)
        ' Before the log exists the box names qlog.txt.
        Assert.Contains("qlog.txt", Assert.Single(Dialogs(Sub() frm.ViewToolStripMenuItem.PerformClick())))
        ' Put with no lines leaves an empty qlog.txt.
        Put(strRoot, "qlog.txt")
        Assert.Equal({"You know you're trying to view an empty Qlog right?"}, Dialogs(Sub() frm.ViewToolStripMenuItem.PerformClick()))
        Put(strRoot, "qlog.txt", "(INFO ) start", "(WARN ) no sound", "(FATAL) no track", "(INFO ) loading car mini")
        Dim lists As New List(Of String())
        Dim texts = Dialogs(Sub() frm.ViewToolStripMenuItem.PerformClick(), onDialog:=
            Sub(dlg)
                Dim log = DirectCast(dlg, frmQlog)
                ' Each menu item refills lstQlog with only the lines whose bracketed tag matches,
                ' kept in file order.
                For Each item In {log.DisplayInfoToolStripMenuItem, log.DisplayWarningsToolStripMenuItem, log.DisplayFatalsToolStripMenuItem}
                    item.PerformClick()
                    lists.Add(log.lstQlog.Items.Cast(Of String).ToArray())
                Next
                ' The log is deleted while the viewer is open, so Open must report it gone; that
                ' box is the only text returned.
                File.Delete(strRoot & "qlog.txt")
                log.OpenToolStripMenuItem.PerformClick()
            End Sub)
        Assert.Equal({"Error No Qlog found"}, texts)
        Assert.Equal({"(INFO ) start", "(INFO ) loading car mini"}, lists(0))
        Assert.Equal({"(WARN ) no sound"}, lists(1))
        Assert.Equal({"(FATAL) no track"}, lists(2))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheLogOrSaysThereIsNone()
        Dim strRoot = NewRacer()
        Dim frm = Start(strRoot)
        ' With no log there is a box and nothing to clear.
        Assert.Equal({"Error No file to open found"}, Dialogs(Sub() frm.ClearToolStripMenuItem.PerformClick()))
        Put(strRoot, "qlog.txt", "(INFO ) start")
        ' With a log present, Clear raises no box and leaves the file empty.
        Assert.Empty(Dialogs(Sub() frm.ClearToolStripMenuItem.PerformClick()))
        Assert.Equal("", File.ReadAllText(strRoot & "qlog.txt"))
        frm.Close()
    End Sub
End Class
