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
End Class
