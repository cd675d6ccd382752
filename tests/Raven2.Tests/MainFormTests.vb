''' <summary>Jobs of the main window that read and write the simulator's folder and settings.</summary>
Public Class MainFormTests

    <Fact>
    Public Sub StartListsCarsAndTracksByNameAndReadsTheMenuLine()
        ' NewRacer gives a folder with racer.exe, racer.ini starting menu=1, car mini named Mini
        ' and track carlswood named Carlswood; this test adds one car and one track beside them.
        Dim strRoot = NewRacer()
        ' The name= line sits inside the braces after a comment line and a version line, and the
        ' car must still be listed as Beetle rather than by its folder name.
        Put(strRoot, "data/cars/beetle/car.ini", "; header", "car", "{", "  version=2", "  name=Beetle", "}")
        Put(strRoot, "data/tracks/oval/track.ini", "; header", "name=Oval", "length=400")
        Dim frm As frmRaven = Nothing
        ' Dialogs collects the text of every message box raised while the form loads, so an empty
        ' list means loading raised no box at all.
        Assert.Empty(Dialogs(Sub() frm = Start(strRoot)))
        ' The lists are compared without sorting, so these asserts also fix the order in which the
        ' form fills the combo boxes.
        Assert.Equal({"Beetle", "Mini"}, frm.cboCarChoice.Items.Cast(Of String))
        Assert.Equal({"Carlswood", "Oval"}, frm.cboTrackChoice.Items.Cast(Of String))
        ' The checkbox follows the menu=1 first line that NewRacer writes into racer.ini.
        Assert.True(frm.chkMenuDisplay.Checked)
        ' No car is chosen yet, so the placeholder resource is shown; sizes are compared because
        ' the two images are different objects.
        Assert.Equal(Raven_2.My.Resources.raven_no_preview.Size, frm.picCar.Image.Size)
        frm.Close()
    End Sub

    <Fact>
    Public Sub StartListsIncompleteFilesWithoutErrors()
        Dim strRoot = NewRacer()
        ' racer.ini is rewritten without a menu= line, which is why the checkbox ends up unchecked
        ' below.
        Put(strRoot, "racer.ini", "car=old", "track=old")
        ' bus has braces but no name line, and van has only the word car; both must still be
        ' listed, each as Name Not Found.
        Put(strRoot, "data/cars/bus/car.ini", "car", "{", "  length=9", "}")
        Put(strRoot, "data/cars/van/car.ini", "car")
        Put(strRoot, "data/tracks/oval/track.ini", "track", "name=Oval")
        Dim frm As frmRaven = Nothing
        Assert.Empty(Dialogs(Sub() frm = Start(strRoot)))
        ' Sorted because the order of folders on disk is not fixed; both Name Not Found entries
        ' stay, so duplicates are kept.
        Assert.Equal({"Mini", "Name Not Found", "Name Not Found"}, frm.cboCarChoice.Items.Cast(Of String).OrderBy(Function(s) s))
        Assert.Equal({"Carlswood", "Oval"}, frm.cboTrackChoice.Items.Cast(Of String).OrderBy(Function(s) s))
        Assert.False(frm.chkMenuDisplay.Checked)
        frm.Close()
    End Sub

    <Fact>
    Public Sub FirstRunCancelOrNoRacerExeChosenClosesWithoutSavingSettings()
        Dim errors As New List(Of Exception)
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(sender, e) errors.Add(e.Exception)
        ' Mono hands an exception thrown in Load to this event, where Windows would end the program.
        AddHandler Application.ThreadException, onError
        ' The box is answered with answer, and the file dialog after OK is closed with nothing chosen.
        Dim run = Function(strSettings As String, answer As DialogResult) As List(Of String)
                      ' Each run gets a fresh current folder, so RavenSettings.dat exists only
                      ' when strSettings is given: Nothing leaves no file, while an empty string
                      ' writes an empty one.
                      Environment.CurrentDirectory = NewFolder()
                      If strSettings IsNot Nothing Then File.WriteAllText("RavenSettings.dat", strSettings)
                      Dim frm As New frmRaven
                      Dim texts = Dialogs(Sub() frm.Show(), answer)
                      ' The form must have closed itself during Load, whichever answer was given.
                      Assert.True(frm.IsDisposed)
                      Return texts
                  End Function
        Try
            ' Cancel on the first box stops at once and must not create a settings file.
            Assert.Equal({"First Run, or missing File. Please select your Racer location"}, run(Nothing, DialogResult.Cancel))
            Assert.False(File.Exists("RavenSettings.dat"))
            ' OK opens the file dialog, which Dialogs closes with nothing chosen; that must not
            ' create a settings file either.
            Assert.Equal({"First Run, or missing File. Please select your Racer location"}, run(Nothing, DialogResult.OK))
            Assert.False(File.Exists("RavenSettings.dat"))
            ' An empty settings file gives a different box from a missing one.
            Assert.Equal({"Nothing in file, please select your Racer location"}, run("", DialogResult.OK))
            ' Any exception thrown in Load would have been collected by onError, so an empty list
            ' shows Load threw none.
            Assert.Empty(errors)
        Finally
            ' Removed in Finally so that the handler never outlives this test, even when an assert
            ' fails.
            RemoveHandler Application.ThreadException, onError
        End Try
    End Sub

    <Fact>
    Public Sub SaveSettingsAndExitWriteThePath()
        Dim strRoot = NewRacer()
        Dim frm = Start(strRoot)
        ' Start wrote the file, so deleting it here makes the next click the only way it can come
        ' back.
        File.Delete("RavenSettings.dat")
        frm.SaveSettingsToolStripMenuItem.PerformClick()
        ' The whole file is the path to racer.exe with no trailing newline, because ReadAllText
        ' must match exactly.
        Assert.Equal(strRoot & "racer.exe", File.ReadAllText("RavenSettings.dat"))
        File.Delete("RavenSettings.dat")
        ' Answering No must keep the form open and must not save the settings.
        Assert.Equal({"Are you sure you want to exit?"}, Dialogs(Sub() frm.ExitToolStripMenuItem.PerformClick(), DialogResult.No))
        Assert.False(frm.IsDisposed Or File.Exists("RavenSettings.dat"))
        ' Answering Yes closes the form, and the settings are written again on the way out.
        Dialogs(Sub() frm.ExitToolStripMenuItem.PerformClick(), DialogResult.Yes)
        Assert.True(frm.IsDisposed)
        Assert.Equal(strRoot & "racer.exe", File.ReadAllText("RavenSettings.dat"))
    End Sub

    <Fact>
    Public Sub ViewLocationHandsTheFolderToTheShellAndStartsNothing()
        ' CopyStub copies the stubs/racer folder, whose racer.exe writes qlog.txt when it is
        ' started.
        Dim frm = Start(CopyStub())
        Assert.Equal({"No Racer Location Found!"}, Dialogs(Sub() frm.ViewLocationToolStripMenuItem.PerformClick()))
        ' The check is on qlog.txt in the current folder that Start set.
        Assert.False(File.Exists("qlog.txt"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ReloadListsACarAddedAfterTheStartAndResetsThePreviews()
        Dim strRoot = NewRacer()
        Picture(strRoot, "data/cars/mini/preview.jpg", 7)
        Dim frm = Start(strRoot)
        ' Choosing Mini loads its 7-pixel-wide preview, so the placeholder seen afterwards can
        ' only come from the reload.
        frm.cboCarChoice.SelectedItem = "Mini"
        Put(strRoot, "data/cars/beetle/car.ini", "car", "{", "  name=Beetle", "}")
        frm.ReloadCarsTracksToolStripMenuItem.PerformClick()
        ' beetle was written after the form started and appears only because the reload reads the
        ' folders again.
        Assert.Equal({"Beetle", "Mini"}, frm.cboCarChoice.Items.Cast(Of String))
        Assert.Equal({"Carlswood"}, frm.cboTrackChoice.Items.Cast(Of String))
        Assert.Equal(Raven_2.My.Resources.raven_no_preview.Size, frm.picCar.Image.Size)
        frm.Close()
    End Sub

    <Fact>
    Public Sub HelpTopicsFillTheListAndAboutShowsItsBox()
        Dim frm = Start(NewRacer())
        Dim astrTopics As New List(Of String)
        Assert.Empty(Dialogs(Sub() frm.HelpMenuItem.PerformClick(), onDialog:=
            Sub(dlg)
                Dim help = DirectCast(dlg, frmHelp)
                ' Each button refills lstbxHelp; its count and the first 12 characters of its
                ' first line identify the topic, for example 21 and How to Add V.
                For Each btn In {help.btnOptionsHelp, help.btnListHelp, help.btnQlogHelp, help.btnDevLog}
                    btn.PerformClick()
                    astrTopics.Add(help.lstbxHelp.Items.Count & " " & CStr(help.lstbxHelp.Items(0)).Substring(0, 12))
                Next
                ' Closing the help box here ends the dialog before Dialogs would have to close it.
                help.btnExitHelp.PerformClick()
            End Sub))
        Assert.Equal({"21 How to Add V", "8 I can't find", "13 Quick guide ", "18 Raven 2.0 De"}, astrTopics)
        ' Single also requires About to raise exactly one box.
        Assert.Contains("version 1.01", Dialogs(Sub() frm.AboutMenuItem.PerformClick()).Single())
        frm.Close()
    End Sub
End Class
