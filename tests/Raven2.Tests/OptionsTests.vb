''' <summary>Previews, Options and Car Options for the chosen car and track.</summary>
Public Class OptionsTests

    <Fact>
    Public Sub PreviewsShowTheChosenCarsAndTracksPicture()
        Dim strRoot = NewRacer()
        ' The widths 7, 9 and 11 tell apart which file each picture box loaded.
        Picture(strRoot, "data/cars/mini/preview.jpg", 7)
        Picture(strRoot, "data/tracks/carlswood/preview.jpg", 9)
        Put(strRoot, "data/tracks/oval/track.ini", "name=Oval", "length=400")
        ' Oval has only a .bmp preview, so BMP files must be found as well as JPEG.
        Picture(strRoot, "data/tracks/oval/preview.bmp", 11)
        Dim frm = Start(strRoot)
        frm.cboCarChoice.SelectedItem = "Mini"
        Assert.Equal(7, frm.picCar.Image.Width)
        frm.cboTrackChoice.SelectedItem = "Carlswood"
        Assert.Equal(9, frm.picTrack.Image.Width)
        frm.cboTrackChoice.SelectedItem = "Oval"
        Assert.Equal(11, frm.picTrack.Image.Width)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CarOptionsOkCopiesTheChosenVariantsFilesButNotPreviewsOrVariantFiles()
        Dim strRoot = NewRacer()
        Dim strCar = strRoot & "data/cars/mini/"
        ' Engine_variants/v8 holds variant.ini, engine.ini and a 13-pixel-wide preview;
        ' raven_variants/red holds variant.ini and paint.ini.
        Put(strCar, "Engine_variants/v8/variant.ini", "variant", "{", "  name=V8", "}")
        Put(strCar, "Engine_variants/v8/engine.ini", "power=300")
        Picture(strCar, "Engine_variants/v8/preview.jpg", 13)
        Put(strCar, "raven_variants/red/variant.ini", "variant", "{", "  name=Red", "}")
        Put(strCar, "raven_variants/red/paint.ini", "color=red")
        Dim frm = Start(strRoot)
        frm.cboCarChoice.SelectedItem = "Mini"
        Assert.True(frm.btnOptions.Enabled)
        Dim intPreview As Integer
        Dim texts = Dialogs(Sub() frm.btnOptions.PerformClick(), onDialog:=
            Sub(dlg)
                Dim opt = DirectCast(dlg, frmCarOption)
                opt.cboEngine.SelectedItem = "V8"
                ' Choosing V8 shows that variant's preview inside the dialog, read here before OK
                ' closes it.
                intPreview = opt.picPreview.Image.Width
                opt.cboPaint.SelectedItem = "Red"
                ' OK copies the chosen variants' files into the car folder and then raises the
                ' single success box.
                opt.btnOk.PerformClick()
            End Sub)
        Assert.Equal({"Changes made successfully."}, texts)
        Assert.Equal(13, intPreview)
        ' GetFiles looks only at the top folder, where engine.ini and paint.ini now sit beside
        ' car.ini while variant.ini and preview.jpg stay behind.
        Assert.Equal({"car.ini", "engine.ini", "paint.ini"}, Directory.GetFiles(strCar).Select(AddressOf Path.GetFileName).OrderBy(Function(s) s))
        frm.Close()
    End Sub

    <Fact>
    Public Sub CarOptionsListsVariantFilesWithoutBracketsByName()
        Dim strRoot = NewRacer()
        Dim strCar = strRoot & "data/cars/mini/"
        ' White names itself without braces, plain has no variant.ini, and blank has a variant.ini
        ' without a name line; wing and flap repeat the named and unnamed cases under
        ' Other_variants.
        Put(strCar, "paint_variants/white/variant.ini", "variant", "name=White")
        Put(strCar, "paint_variants/white/paint.ini", "color=white")
        Put(strCar, "paint_variants/plain/paint.ini", "color=grey")
        Put(strCar, "paint_variants/blank/variant.ini", "variant")
        Put(strCar, "Other_variants/wing/variant.ini", "variant", "  name=Wing")
        Put(strCar, "Other_variants/wing/wing.ini", "size=2")
        Put(strCar, "Other_variants/flap/flap.ini", "size=1")
        Dim frm = Start(strRoot)
        frm.cboCarChoice.SelectedItem = "Mini"
        Dim astrPaint As String() = Nothing, astrOther As String() = Nothing
        Dim texts = Dialogs(Sub() frm.btnOptions.PerformClick(), onDialog:=
            Sub(dlg)
                Dim opt = DirectCast(dlg, frmCarOption)
                ' The lists are sorted here because the order of folders on disk is not fixed.
                astrPaint = opt.cboPaint.Items.Cast(Of String).OrderBy(Function(s) s).ToArray()
                astrOther = opt.lstOtherOptions.Items.Cast(Of String).OrderBy(Function(s) s).ToArray()
                opt.cboPaint.SelectedItem = "White"
                opt.lstOtherOptions.SelectedItem = "Wing"
                opt.btnOk.PerformClick()
            End Sub)
        Assert.Equal({"Changes made successfully."}, texts)
        ' A folder without variant.ini, or without a name= line in it, lists by its path.
        Assert.Contains("blank", astrPaint(0))
        ' After sorting, the entries listed by path come before White in this list.
        Assert.Contains("plain", astrPaint(1))
        Assert.Equal("White", astrPaint(2))
        Assert.Contains("flap", astrOther(0))
        Assert.Equal("Wing", astrOther(1))
        ' wing.ini arrives from the lstOtherOptions choice, and paint.ini from the paint choice.
        Assert.Equal({"car.ini", "paint.ini", "wing.ini"}, Directory.GetFiles(strCar).Select(AddressOf Path.GetFileName).OrderBy(Function(s) s))
        ' The copied paint.ini is White's, not plain's, so the name chosen maps back to the right
        ' folder.
        Assert.Equal("color=white", File.ReadAllText(strCar & "paint.ini").Trim)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CarWithOnlyMiscVariantsHasOptionsListedByName()
        Dim strRoot = NewRacer()
        Put(strRoot, "data/cars/mini/Misc_variants/wing/variant.ini", "variant", "{", "  name=Wing", "}")
        Dim frm = Start(strRoot)
        frm.cboCarChoice.SelectedItem = "Mini"
        ' Options is enabled even though the only variant folder is Misc_variants.
        Assert.True(frm.btnOptions.Enabled)
        Dim astrOther As String() = Nothing
        Dim texts = Dialogs(Sub() frm.btnOptions.PerformClick(), onDialog:=
            Sub(dlg) astrOther = DirectCast(dlg, frmCarOption).lstOtherOptions.Items.Cast(Of String).ToArray())
        ' onDialog only reads the list and Dialogs then closes the box without OK, so no success
        ' box appears.
        Assert.Empty(texts)
        ' The Misc_variants folder is listed under other options by its name= line.
        Assert.Equal({"Wing"}, astrOther)
        frm.Close()
    End Sub

    <Fact>
    Public Sub OptionsRunsTheCarsOptionProgram()
        Dim strRoot = NewRacer()
        Dim strCar = strRoot & "data/cars/mini/"
        ' options.bat is written as a shell script that writes ran.txt into the car folder when it
        ' is run.
        Put(strCar, "options.bat", "#!/bin/sh", "echo ran > '" & strCar & "ran.txt'")
        ' chmod makes the script runnable, and WaitForExit makes sure that is done before the form
        ' starts.
        Process.Start("chmod", "+x " & strCar & "options.bat").WaitForExit()
        Dim frm = Start(strRoot)
        frm.cboCarChoice.SelectedItem = "Mini"
        ' A car with options.bat starts that program and raises no box.
        Assert.Empty(Dialogs(Sub() frm.btnOptions.PerformClick()))
        ' The program runs on its own, so WaitFor polls for up to ten seconds until ran.txt holds
        ' ran.
        Assert.Contains("ran", WaitFor(strCar & "ran.txt", "ran"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub CarOptionsCancelOrOkWithNothingChosenCopiesNothing()
        Dim strRoot = NewRacer()
        Dim strCar = strRoot & "data/cars/mini/"
        Put(strCar, "Engine_variants/v8/variant.ini", "variant", "{", "  name=V8", "}")
        Put(strCar, "Engine_variants/v8/engine.ini", "power=300")
        Dim frm = Start(strRoot)
        frm.cboCarChoice.SelectedItem = "Mini"
        Dim texts = Dialogs(Sub() frm.btnOptions.PerformClick(), onDialog:=
            Sub(dlg)
                DirectCast(dlg, frmCarOption).cboEngine.SelectedItem = "V8"
                ' Cancel after choosing V8 must discard the choice and copy nothing.
                DirectCast(dlg, frmCarOption).btnCancel.PerformClick()
            End Sub)
        ' A second opening with nothing chosen is closed with OK, which still shows the success
        ' box.
        texts.AddRange(Dialogs(Sub() frm.btnOptions.PerformClick(), onDialog:=Sub(dlg) DirectCast(dlg, frmCarOption).btnOk.PerformClick()))
        ' Only the OK raises a box, so the Cancel raised none.
        Assert.Equal({"Changes made successfully."}, texts)
        ' Neither closing copied a file, leaving car.ini alone in the car folder.
        Assert.Equal({"car.ini"}, Directory.GetFiles(strCar).Select(AddressOf Path.GetFileName))
        frm.Close()
    End Sub
End Class
