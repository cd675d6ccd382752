''' <summary>Start Racer and Show Menu, which write racer.ini and start the simulator.</summary>
Public Class RacerTests

    <Fact>
    Public Sub StartRacerWritesTheChosenFoldersAndStartsTheSimulator()
        ' CopyStub copies stubs/racer, whose racer.exe, once started, writes loading lines for the
        ' car and track to qlog.txt.
        Dim strRoot = CopyStub()
        Put(strRoot, "data/cars/beetle/car.ini", "car", "{", "  name=Beetle", "}")
        Put(strRoot, "data/tracks/oval/track.ini", "name=Oval", "length=400")
        Dim frm = Start(strRoot)
        frm.cboCarChoice.SelectedItem = "Beetle"
        frm.cboTrackChoice.SelectedItem = "Oval"
        Assert.Empty(Dialogs(Sub() frm.btnStrtRcr.PerformClick()))
        Dim astrIni = File.ReadAllLines(strRoot & "racer.ini")
        ' racer.ini now holds the folder names in lower case rather than the display names Beetle
        ' and Oval, indented, after menu=1.
        Assert.Equal({"menu=1", "  car=beetle", "  track=oval"}, astrIni)
        ' The simulator runs on its own, so the test polls until the track line is written.
        Dim strLog = WaitFor(strRoot & "qlog.txt", "loading track")
        Assert.Contains("loading car beetle", strLog)
        Assert.Contains("loading track oval", strLog)
        frm.Close()
    End Sub

    <Fact>
    Public Sub StartRacerWithNothingChosenSaysSoAndStartsNothing()
        Dim strRoot = CopyStub()
        Dim astrIni = File.ReadAllLines(strRoot & "racer.ini")
        Dim frm = Start(strRoot)
        Assert.Equal({"You didn't selected something!"}, Dialogs(Sub() frm.btnStrtRcr.PerformClick()))
        ' With nothing chosen, racer.ini must stay exactly as before.
        Assert.Equal(astrIni, File.ReadAllLines(strRoot & "racer.ini"))
        ' WaitFor returns an empty string when no qlog.txt appears within its ten seconds, which
        ' shows the simulator was not started.
        Assert.Equal("", WaitFor(strRoot & "qlog.txt", "loading"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ShowMenuFlipsTheMenuLine()
        Dim strRoot = NewRacer()
        Dim frm = Start(strRoot)
        ' A CheckBox has no PerformClick, so the protected OnClick is called through reflection;
        ' it flips Checked and raises Click as a user's click would.
        Dim click = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Assert.Empty(Dialogs(Sub() click.Invoke(frm.chkMenuDisplay, {EventArgs.Empty})))
        ' The click rewrites the first line of racer.ini from menu=1 to menu=0.
        Assert.Equal("menu=0", File.ReadAllLines(strRoot & "racer.ini")(0))
        Assert.False(frm.chkMenuDisplay.Checked)
        ' A second click flips the line back to menu=1.
        click.Invoke(frm.chkMenuDisplay, {EventArgs.Empty})
        Assert.Equal("menu=1", File.ReadAllLines(strRoot & "racer.ini")(0))
        frm.Close()
    End Sub
End Class
