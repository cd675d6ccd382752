''' <summary>Start Racer and Show Menu, which write racer.ini and start the simulator.</summary>
Public Class RacerTests

    <Fact>
    Public Sub StartRacerWritesTheChosenFoldersAndStartsTheSimulator()
        Dim strRoot = CopyStub()
        Put(strRoot, "data/cars/beetle/car.ini", "car", "{", "  name=Beetle", "}")
        Put(strRoot, "data/tracks/oval/track.ini", "name=Oval", "length=400")
        Dim frm = Start(strRoot)
        frm.cboCarChoice.SelectedItem = "Beetle"
        frm.cboTrackChoice.SelectedItem = "Oval"
        Assert.Empty(Dialogs(Sub() frm.btnStrtRcr.PerformClick()))
        Dim astrIni = File.ReadAllLines(strRoot & "racer.ini")
        Assert.Equal({"menu=1", "  car=beetle", "  track=oval"}, astrIni)
        Dim strLog = strRoot & "qlog.txt"
        For i = 1 To 100
            If File.Exists(strLog) AndAlso File.ReadAllText(strLog).Contains("loading track") Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Contains("loading car beetle", File.ReadAllText(strLog))
        Assert.Contains("loading track oval", File.ReadAllText(strLog))
        frm.Close()
    End Sub
End Class
