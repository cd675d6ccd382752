Option Compare Text
Imports System.IO
Public Class frmRaven
    ''' <summary>
    ''' This subroutine writes the chosen car and track to racer.ini and starts Racer
    ''' </summary>
    ''' <param name="sender">Runs as a button click event</param>
    ''' <param name="e">Runs as a button click event. In this case Click</param>
    ''' <remarks>This also starts racer via.exe by the end.</remarks>
    Private Sub btnStrtRcr_Click(sender As System.Object, e As System.EventArgs) Handles btnStrtRcr.Click
        Dim oRacerProcess As New Process()
        ' Runs before the process starts so racer.ini already holds the new pair. It returns False,
        ' and Racer is not started, when nothing is chosen or racer.ini could not be written.
        If Not SendCarAndTrackToRacer() Then Exit Sub
        oRacerProcess.StartInfo.UseShellExecute = False
        oRacerProcess.StartInfo.FileName = strRacerSpot
        ' Removing "racer.exe" leaves the install folder with its trailing backslash, e.g.
        ' C:\Racer\racer.exe gives C:\Racer\. As working directory it makes relative paths inside
        ' Racer resolve there.
        oRacerProcess.StartInfo.Arguments = strRacerSpot.Replace("racer.exe", "")
        oRacerProcess.StartInfo.WorkingDirectory = strRacerSpot.Replace("racer.exe", "")
        oRacerProcess.Start()


    End Sub

    Private Function SendCarAndTrackToRacer() As Boolean
        '///THIS CODE WRITE TO RACER.INI TO LOAD IN THE CORRECT CAR(automatically
        Dim car_Send As Boolean = False
        Dim track_Send As Boolean = False
        Dim strCarFolderName As String = ""
        Dim strTrackFolderName = ""

        ' e.g. C:\Racer\racer.exe becomes C:\Racer\racer.ini. ReadAllLines is outside the Try, so
        ' a missing ini throws to the caller.
        Dim strRacerIniAddress As String = strRacerSpot.Replace(".exe", ".ini")
        Dim strRacerIniContents() As String = System.IO.File.ReadAllLines(strRacerIniAddress)

        Try
            'gives car and track their values
            strCarFolderName = Path.GetFileName(strAryCarList(cboCarChoice.SelectedIndex))
            strTrackFolderName = Path.GetFileName(strAryTrkList(cboTrackChoice.SelectedIndex))
        Catch ex As Exception
            MessageBox.Show("You didn't selected something!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Try

            ' The upper bound is read once. Setting i to 3000 ends the loop after the pass where
            ' both keys were rewritten, for files under 3000 lines.
            For i As Integer = 0 To strRacerIniContents.Length - 1
                If strRacerIniContents(i).Contains("car=") Then
                    ' The whole line is replaced by a two-space indent plus the name, so anything
                    ' else on that line is dropped.
                    strRacerIniContents(i) = "  car=" & strCarFolderName
                    car_Send = True
                ElseIf strRacerIniContents(i).Contains("track=") Then
                    strRacerIniContents(i) = "  track=" & strTrackFolderName
                    track_Send = True
                Else

                End If

                If car_Send = True And track_Send = True Then
                    i = 3000
                End If

            Next

            System.IO.File.WriteAllLines(strRacerSpot.Replace(".exe", ".ini"), strRacerIniContents)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return False
    End Function

    Private Sub ViewLocationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ViewLocationToolStripMenuItem.Click
        '//Simple program opens racer's location
        Dim strRacerFolder As String = Path.GetDirectoryName(Me.strRacerSpot)
        Try
            ' Process.Start on a folder path opens it in Explorer through the shell.
            Process.Start(strRacerFolder)
        Catch ex As Exception
            MessageBox.Show("No Racer Location Found!", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try


    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Dim resExitConfirm As DialogResult
        resExitConfirm = MessageBox.Show("Are you sure you want to exit?", "Exit Raven?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If resExitConfirm = Windows.Forms.DialogResult.Yes Then
            ' Saves the path before closing so the next start finds it in RavenSettings.dat.
            SaveSettingsToolStripMenuItem.PerformClick()
            Me.Close()
        End If
    End Sub

    Private Sub SetLocationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SetLocationToolStripMenuItem.Click
        Dim dlgRacerExe As New OpenFileDialog()
        Dim fileStream1 As System.IO.Stream = Nothing

        dlgRacerExe.FileName = ("racer.exe")  'using this to prefill name of file you expect to read
        dlgRacerExe.Multiselect = True
        dlgRacerExe.RestoreDirectory = True ' keep folder and file on hand
        'Starting the File dialog
        If dlgRacerExe.ShowDialog() = DialogResult.OK Then
            Try
                ' Opening the stream checks that the chosen file can be read before its path is
                ' kept. The Finally closes it in every case. Only the first selected name is used.
                fileStream1 = dlgRacerExe.OpenFile()
                If fileStream1 IsNot Nothing Then
                    strRacerSpot = dlgRacerExe.FileNames(0)
                End If
            Catch ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & ex.Message)
            Finally
                ' Make sure file is closed, in case I missed checking a file was picked.
                If fileStream1 IsNot Nothing Then
                    fileStream1.Close()
                End If
            End Try
        End If

    End Sub
    Private Sub frmRaven_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Load(to this point) works since this step occurs before anything.
        'This isn't in 1.01 because of a bug that doesn't allow your first ini to register correctly.
        ' File Check 01
        If Not File.Exists("RavenSettings.dat") Then
            Dim resRavDatExistFail As DialogResult
            resRavDatExistFail = MessageBox.Show("First Run, or missing File. Please select your Racer location", "Press ok to continue", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
            If resRavDatExistFail = Windows.Forms.DialogResult.OK Then
                ' PerformClick runs the handler synchronously, so the location is set before the
                ' save below runs.
                SetLocationToolStripMenuItem.PerformClick()
                If strRacerSpot Is Nothing Then 'no racer.exe was chosen
                    Me.Close()
                    Exit Sub
                End If
                SaveSettingsToolStripMenuItem.PerformClick()
            Else
                Me.Close()
                Exit Sub
            End If
            'the settings file is found
        Else

            'checks for both settings file and contents. Do note that the exe directory will be over written
            Try
                Dim oStreamReader As StreamReader = System.IO.File.OpenText("RavenSettings.dat")
                ' ReadLine returns Nothing on an empty file. The Trim below then throws, and the
                ' Catch asks for the location again.
                Dim strSettingsLine As String = oStreamReader.ReadLine()
                oStreamReader.Close()
                Dim strSavedPath As String

                strSavedPath = strSettingsLine.Trim
                ' Comparing a String to Nothing with = treats Nothing as "", so a blank first line
                ' leaves strRacerSpot unchanged.
                If Not strSavedPath = Nothing Then
                    strRacerSpot = strSavedPath.Trim
                End If
            Catch ex As Exception
                MessageBox.Show("Nothing in file, please select your Racer location", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                SetLocationToolStripMenuItem.PerformClick()
                If strRacerSpot Is Nothing Then
                    Me.Close()
                    Exit Sub
                End If
                ReloadCarsTracksToolStripMenuItem.PerformClick() 'automatically checks for the car and track, but will only work when setting up the program
            End Try

        End If
        'list populating subroutines
        LoadVehicleList()
        LoadTrackList()
        'this just sets the button off until you choose a racer
        btnOptions.Enabled = False
        'this basically checks the ini file for the menu and sets the menu value accordingly
        Dim strRacerIniLines() As String = System.IO.File.ReadAllLines(strRacerSpot.Replace(".exe", ".ini"))
        Try

            For i As Integer = 0 To strRacerIniLines.Length - 1
                If strRacerIniLines(i).Contains("menu=") Then
                    ' Any 1 on the menu= line counts as on, and 1 is tested before 0. A menu= line
                    ' with neither digit leaves the box as designed and the scan continues.
                    If strRacerIniLines(i).Contains("1") Then
                        chkMenuDisplay.CheckState = CheckState.Checked
                        i = 3000
                    ElseIf strRacerIniLines(i).Contains("0") Then
                        chkMenuDisplay.CheckState = CheckState.Unchecked
                        i = 3000
                    End If

                End If


            Next


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try



    End Sub

    Private Sub ViewToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ViewToolStripMenuItem.Click
        Dim strStreamReaderInfo As String
        Dim strQlogLocation As String = strRacerSpot.Replace("racer.exe", "qlog.txt")
        Try
            Dim oQlogStreamReader As StreamReader = File.OpenText(strQlogLocation)
            strStreamReaderInfo = oQlogStreamReader.ReadLine()
            oQlogStreamReader.Close()
            ' ReadLine returns Nothing for an empty file, and = treats that as equal to
            ' String.Empty. So an empty file and a blank first line both land here, since only the
            ' first line is checked.
            If strStreamReaderInfo = String.Empty Then
                'points out that the Qlog file is empty.
                'Raven doesn't change the file to add a null.
                MessageBox.Show("You know you're trying to view an empty Qlog right?", "Error?")
            Else
                Dim frmNewQlogView As New frmQlog
                frmNewQlogView.strRcrSpot = strRacerSpot
                frmNewQlogView.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error!")
        End Try
    End Sub

    Private Sub ClearToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        Dim strQlogLocation As String = strRacerSpot.Replace("racer.exe", "qlog.txt")
        Try
            If Not File.Exists(strQlogLocation) Then
                MessageBox.Show("Error No file to open found", "Error Message", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' CreateText truncates the existing file, so qlog.txt ends up zero bytes. The two
                ' writes add nothing.
                Dim oStreamWriter As StreamWriter = File.CreateText(strQlogLocation)
                oStreamWriter.Write(String.Empty)
                oStreamWriter.Write("")

                oStreamWriter.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error!")
        End Try
    End Sub
    ''' <summary>
    ''' Full path to racer.exe. Every other path is derived from it with String.Replace on
    ''' "racer.exe", ".exe" or "exe". Replace is case-sensitive even under Option Compare Text, so
    ''' the stored file name must be lowercase for "racer.exe" to match.
    ''' </summary>
    Public strRacerSpot$
    Public strOptionPrg$
    ''' <summary>This checks if the options are available</summary>
    ''' <remarks></remarks>
    Private Function OptionChecker() As Boolean
        Dim strCarPath As String = (strAryCarList(cboCarChoice.SelectedIndex))
        strCarPath += "\raven_variants"
        Try
            Dim astrCarFiles As String() = Directory.GetFiles((strAryCarList(cboCarChoice.SelectedIndex)))
            For Each strFile As String In astrCarFiles
                'looks for an option program in the car directory
                If strFile.Contains(".jar") Then
                    btnOptions.Enabled = True
                    strOptionPrg = strFile
                    Return True ' a file is avaliable to be read in java.runtime
                ElseIf strFile.Contains(".bat") Then
                    btnOptions.Enabled = True
                    strOptionPrg = strFile
                    Return True  'strFile makes it run as a batch script
                ElseIf strFile.Contains(".exe") Then
                    btnOptions.Enabled = True
                    strOptionPrg = strFile
                    Return True  'runs as a EXE
                Else
                    strOptionPrg = ""
                End If

            Next

            ' Reached only when no launchable file was found. Any one of these folders enables
            ' Options, and the click then opens frmCarOption unless strOptionPrg holds a program.
            If Directory.Exists(strCarPath) = True Then
                btnOptions.Enabled = True
                Return True 'raven_variants found
            ElseIf Directory.Exists(strCarPath.Replace("raven_variants", "paint_variants")) = True Then
                btnOptions.Enabled = True
                Return True 'paint_variants found
            ElseIf Directory.Exists(strCarPath.Replace("raven_variants", "color_variants")) = True Then
                btnOptions.Enabled = True
                Return True 'color_variants found
            ElseIf Directory.Exists(strCarPath.Replace("raven_variants", "Engine_variants")) = True Then
                btnOptions.Enabled = True
                Return True 'Engine_variants found
            ElseIf Directory.Exists(strCarPath.Replace("raven_variants", "Other_variants")) OrElse Directory.Exists(strCarPath.Replace("raven_variants", "Misc_variants")) Then
                btnOptions.Enabled = True
                Return True 'Other_variants or Misc_variants found
            Else
                btnOptions.Enabled = False

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
        Return False
    End Function

    Private Sub btnOptions_Click(sender As Object, e As System.EventArgs) Handles btnOptions.Click
        ' OptionChecker runs again so strOptionPrg matches the currently selected car.
        If OptionChecker() = True Then
            If strOptionPrg.Contains(".jar") Then
                Dim oJavaStartInfo As New ProcessStartInfo
                oJavaStartInfo.FileName = "java"
                oJavaStartInfo.Arguments = "-jar """ & strOptionPrg & """"
                oJavaStartInfo.WindowStyle = ProcessWindowStyle.Normal
                Diagnostics.Process.Start(oJavaStartInfo)
            ElseIf strOptionPrg.Contains(".bat") Then
                Diagnostics.Process.Start(strOptionPrg)
            ElseIf strOptionPrg.Contains(".exe") Then
                Diagnostics.Process.Start(strOptionPrg)
            Else
                Dim frmNewCarOption As New frmCarOption
                frmNewCarOption.strCarLoc = strAryCarList(cboCarChoice.SelectedIndex)
                frmNewCarOption.ShowDialog()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Full folder paths of cars and tracks, kept in the same order as the combo box items so one
    ''' SelectedIndex indexes both. Each Load*List call adds one combo item per folder before adding
    ''' that folder here. Keep that pairing when changing either side.
    ''' </summary>
    Public strAryCarList As New List(Of String)
    Public strAryTrkList As New List(Of String)
    Private Sub btnOpenCar_Click(sender As System.Object, e As System.EventArgs) Handles btnOpenCar.Click
        Dim intCarindex = cboCarChoice.SelectedIndex

        ' -1 means nothing is selected, so the cars root folder is opened instead.
        If Not intCarindex = -1 Then
            Dim strCarFolder = (strAryCarList(cboCarChoice.SelectedIndex))
            Process.Start(strCarFolder)
        Else
            Dim strCarsFolder = strRacerSpot.Replace("racer.exe", "data\cars")
            Process.Start(strCarsFolder)
        End If
    End Sub
    Private Sub btnOpenTrk_Click(sender As System.Object, e As System.EventArgs) Handles btnOpenTrk.Click
        Dim intTrackIndex = cboTrackChoice.SelectedIndex

        If Not intTrackIndex = -1 Then
            Dim strTrackFolder = (strAryTrkList(cboTrackChoice.SelectedIndex))
            Process.Start(strTrackFolder)
        Else
            Dim strTracksFolder = strRacerSpot.Replace("racer.exe", "data\tracks")
            Process.Start(strTracksFolder)
        End If
    End Sub


    Private Sub LoadVehicleList()
        'this code is similar to LoadTrackList
        Dim strFilePath As String
        Dim strCarLocation As String = strRacerSpot.Replace("racer.exe", "data\cars\")
        'Populates the string above. the following line changes the string to an array of folders
        Dim astrCarFolders() As String = Directory.GetDirectories(strCarLocation)
        cboCarChoice.Items.Clear() 'a reload lists each car once
        strAryCarList.Clear()
        Array.Sort(astrCarFolders) 'lists the cars in order by folder name
        For Each strFolderName As String In astrCarFolders ' for each folder in array of folders
            strFilePath = strFolderName + "\car.ini"
            If File.Exists(strFilePath) = True Then
                LoadVehicleFile(strFolderName)


                strAryCarList.Add(strFolderName)
            End If
        Next

    End Sub
    Private Sub LoadVehicleFile(strCarLoc As String)

        Dim strCarInfo As String = strCarLoc + "\car.ini"
        If File.Exists(strCarInfo) = True Then
            Dim strCarinfoReader As StreamReader = File.OpenText(strCarInfo)
            ' car.ini must have a line containing { followed later by a name= line. If the file
            ' ends first, the car lists as Name Not Found.
            While strCarinfoReader.Peek <> -1 AndAlso strCarinfoReader.ReadLine().Contains("{") = False
                'just skips past text header 
            End While
            Dim strInfo As String
            strInfo = If(strCarinfoReader.ReadLine, "")
            ' Only the line right after { is tested case-sensitively. The search below matches
            ' name= in any case.
            If strInfo.Contains("name=") Then
                strInfo = strInfo.Trim.Replace("name=", "")
                cboCarChoice.Items.Add(strInfo)
            Else
                While strInfo.ToLower.Contains("name=") = False AndAlso strCarinfoReader.Peek <> -1
                    'the most common sting found in the car.ini. Some don't have proper spaceing around the "=" however
                    strInfo = strCarinfoReader.ReadLine()
                End While
                If strInfo.ToLower.Contains("name=") Then
                    strInfo = strInfo.Trim.Replace("name=", "")
                    cboCarChoice.Items.Add(strInfo) 'adds named vehicle at value = true
                Else
                    cboCarChoice.Items.Add("Name Not Found") 'adds item instead if name=[String] is not found
                End If
            End If

            strCarinfoReader.Close()
        End If

    End Sub

    Private Sub LoadTrackList()
        'this code is similar to LoadVehicleList
        Dim strFilePath As String
        Dim strTrackLocation As String = strRacerSpot.Replace("racer.exe", "data\tracks\")
        Dim astrTrackFolders() As String = Directory.GetDirectories(strTrackLocation)
        cboTrackChoice.Items.Clear()
        strAryTrkList.Clear()
        Array.Sort(astrTrackFolders)
        For Each strFolderName As String In astrTrackFolders
            strFilePath = strFolderName + "\track.ini"
            If File.Exists(strFilePath) = True Then
                LoadTrackFile(strFolderName)


                strAryTrkList.Add(strFolderName)
            End If
        Next
    End Sub
    Private Function LoadTrackFile(strTrackLoc As String) As Boolean

        Dim strTrackInfo As String = strTrackLoc + "\track.ini"
        If File.Exists(strTrackInfo) = True Then
            Dim strTrackinfoReader As StreamReader = File.OpenText(strTrackInfo)
            Dim strInfo As String
            strInfo = strTrackinfoReader.ReadLine
            While strInfo IsNot Nothing
                If strInfo.ToLower.Contains("name=") Then
                    cboTrackChoice.Items.Add(strInfo.Trim.Replace("name=", ""))
                    strTrackinfoReader.Close()
                    Return True
                End If
                strInfo = strTrackinfoReader.ReadLine
            End While
            ' Peek is -1 whenever the loop ends, so a track without a name line still gets one
            ' placeholder item, keeping the lists aligned.
            If strTrackinfoReader.Peek = -1 Then
                'this finds names that don't have the name value set in the datfile, instead of none
                cboTrackChoice.Items.Add("Name Not Found")
            End If

            strTrackinfoReader.Close()
        End If
        Return False
    End Function

    Private Sub ReloadCarsTracksToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReloadCarsTracksToolStripMenuItem.Click
        LoadVehicleList()
        LoadTrackList()
        cboCarChoice.Focus()
        cboCarChoice.SelectedText = ""
        cboTrackChoice.Focus()
        cboTrackChoice.SelectedText = ""
        picCar.Image = My.Resources.raven_no_preview
        picTrack.Image = My.Resources.raven_no_preview
        btnOptions.Enabled = False

    End Sub

    Private Sub cboCarChoice_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboCarChoice.SelectedIndexChanged
        'change the images to match the preview images of choice

        OptionChecker()
        picCar.Image.Dispose() 'frees the last preview file
        Dim strCarImage = Path.GetFullPath((strAryCarList(cboCarChoice.SelectedIndex)) + "\preview.jpg")

        ' Image.FromFile keeps the file open until the Image is disposed, so the preview file
        ' stays locked while shown, and is freed above when the choice changes.
        If File.Exists(strCarImage) Then
            picCar.Image = Image.FromFile(strCarImage)
        Else
            strCarImage = strCarImage.Replace(".jpg", ".bmp")
            If File.Exists(strCarImage) Then
                picCar.Image = Image.FromFile(strCarImage)
            Else
                picCar.Image = My.Resources.raven_no_preview
            End If

        End If

    End Sub

    Private Sub cboTrackChoice_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboTrackChoice.SelectedIndexChanged
        picTrack.Image.Dispose()
        Dim strTrackImage = Path.GetFullPath((strAryTrkList(cboTrackChoice.SelectedIndex)) + "\preview.jpg")

        If File.Exists(strTrackImage) Then
            picTrack.Image = Image.FromFile(strTrackImage)
        Else
            strTrackImage = strTrackImage.Replace(".jpg", ".bmp")
            If File.Exists(strTrackImage) Then
                picTrack.Image = Image.FromFile(strTrackImage)
            Else
                picTrack.Image = My.Resources.raven_no_preview
            End If
        End If
    End Sub

    Private Sub SaveSettingsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveSettingsToolStripMenuItem.Click
        ' Writes only the path with no line break. Load reads it back as the first line.
        Dim oStreamSave As StreamWriter = File.CreateText("RavenSettings.dat")
        oStreamSave.Write(strRacerSpot.Trim)
        oStreamSave.Close()
    End Sub

    Private Sub chkMenuDisplay_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkMenuDisplay.CheckedChanged

    End Sub

    ''' <summary>
    ''' Flips the menu= value in racer.ini without reading the check box. The box and the file stay
    ''' in step only because Load set the box from the file.
    ''' </summary>
    Private Sub chkMenuDisplay_Click(sender As System.Object, e As System.EventArgs) Handles chkMenuDisplay.Click
        Dim strRacerIni As String = strRacerSpot.Replace("exe", "ini")
        Dim strRacerIniLines() As String = System.IO.File.ReadAllLines(strRacerIni)
        Dim blnMenuLineFound As Boolean = False
        Try
            For i As Integer = 0 To strRacerIniLines.Length - 1
                If strRacerIniLines(i).Contains("menu=") Then
                    If strRacerIniLines(i).Contains("menu=1") Then
                        ' Replace swaps every 1 on the line, not just the value, e.g. "menu=1 ;1"
                        ' becomes "menu=0 ;0".
                        strRacerIniLines(i) = strRacerIniLines(i).Replace("1", "0")

                        If strRacerIniLines(i).Contains("menu=0") Then
                            blnMenuLineFound = True
                        Else
                            MessageBox.Show("ERROR: String was not changed, please contact admin for assitance")
                            blnMenuLineFound = True
                        End If
                    ElseIf strRacerIniLines(i).Contains("menu=0") Then
                        strRacerIniLines(i) = strRacerIniLines(i).Replace("0", "1")
                        If strRacerIniLines(i).Contains("menu=1") Then
                            blnMenuLineFound = True
                        Else
                            MessageBox.Show("ERROR: String was not changed, please contact admin for assitance")
                            blnMenuLineFound = True
                            End
                        End If
                    End If
                End If
                If blnMenuLineFound = True Then
                    i = 3000
                End If
            Next
            System.IO.File.WriteAllLines(strRacerIni, strRacerIniLines)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub AboutMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutMenuItem.Click
        MessageBox.Show("This program was created by Kestrel(aka Sam Carter) in 2015, based on the original Raven for Racer by Jordan Lee in 2003. Icon and No preview picture by Robin." & vbNewLine & "This is version 1.01. Which should allow this program to run on x86 systems.", "About", MessageBoxButtons.OK, MessageBoxIcon.None)

    End Sub

    Private Sub HelpMenuItem_Click(sender As Object, e As EventArgs) Handles HelpMenuItem.Click
        frmHelp.ShowDialog()
    End Sub
End Class
