''' <summary>Jobs of the main window that read and write the simulator's folder and settings.</summary>
Public Class MainFormTests

    <Fact>
    Public Sub StartListsCarsAndTracksByNameAndReadsTheMenuLine()
        Dim strRoot = NewRacer()
        Put(strRoot, "data/cars/beetle/car.ini", "; header", "car", "{", "  version=2", "  name=Beetle", "}")
        Put(strRoot, "data/tracks/oval/track.ini", "; header", "name=Oval", "length=400")
        Dim frm As frmRaven = Nothing
        Assert.Empty(Dialogs(Sub() frm = Start(strRoot)))
        Assert.Equal({"Beetle", "Mini"}, frm.cboCarChoice.Items.Cast(Of String).OrderBy(Function(s) s))
        Assert.Equal({"Carlswood", "Oval"}, frm.cboTrackChoice.Items.Cast(Of String).OrderBy(Function(s) s))
        Assert.True(frm.chkMenuDisplay.Checked)
        Assert.Equal(Raven_2.My.Resources.raven_no_preview.Size, frm.picCar.Image.Size)
        frm.Close()
    End Sub

    <Fact>
    Public Sub StartListsIncompleteFilesWithoutErrors()
        Dim strRoot = NewRacer()
        Put(strRoot, "racer.ini", "car=old", "track=old")
        Put(strRoot, "data/cars/bus/car.ini", "car", "{", "  length=9", "}")
        Put(strRoot, "data/cars/van/car.ini", "car")
        Put(strRoot, "data/tracks/oval/track.ini", "track", "name=Oval")
        Dim frm As frmRaven = Nothing
        Assert.Empty(Dialogs(Sub() frm = Start(strRoot)))
        Assert.Equal({"Mini", "Name Not Found", "Name Not Found"}, frm.cboCarChoice.Items.Cast(Of String).OrderBy(Function(s) s))
        Assert.Equal({"Carlswood", "Oval"}, frm.cboTrackChoice.Items.Cast(Of String).OrderBy(Function(s) s))
        Assert.False(frm.chkMenuDisplay.Checked)
        frm.Close()
    End Sub
End Class
