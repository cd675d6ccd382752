''' <summary>
''' Builds small simulator folders and drives frmRaven on them as a user would.
''' </summary>
Module Sim

    ''' <summary>A fresh temporary folder, with a trailing separator.</summary>
    Function NewFolder() As String
        Dim strPath = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(strPath)
        Return strPath
    End Function

    ''' <summary>Writes a file of the given lines under strRoot, making its folders.</summary>
    Sub Put(strRoot As String, strFile As String, ParamArray astrLines() As String)
        Dim strPath = Path.Combine(strRoot, strFile)
        Directory.CreateDirectory(Path.GetDirectoryName(strPath))
        File.WriteAllLines(strPath, astrLines)
    End Sub

    ''' <summary>Saves a blank picture intWidth wide under strRoot, as BMP or JPEG by its name.</summary>
    Sub Picture(strRoot As String, strFile As String, intWidth As Integer)
        Dim strPath = Path.Combine(strRoot, strFile)
        Directory.CreateDirectory(Path.GetDirectoryName(strPath))
        Using bmp As New Bitmap(intWidth, 5)
            bmp.Save(strPath, If(strFile.EndsWith(".bmp"), Imaging.ImageFormat.Bmp, Imaging.ImageFormat.Jpeg))
        End Using
    End Sub

    ''' <summary>A simulator folder: racer.exe, racer.ini with menu=1, car mini and track carlswood.</summary>
    Function NewRacer() As String
        Dim strRoot = NewFolder()
        Put(strRoot, "racer.exe")
        Put(strRoot, "racer.ini", "menu=1", "car=old", "track=old")
        Put(strRoot, "data/cars/mini/car.ini", "car", "{", "  name=Mini", "}")
        Put(strRoot, "data/tracks/carlswood/track.ini", "name=Carlswood", "length=900")
        Return strRoot
    End Function

    ''' <summary>A temporary copy of the simulator's stand-in, stubs/racer.</summary>
    Function CopyStub() As String
        Dim strFrom = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(strFrom, "stubs"))
            strFrom = Path.GetDirectoryName(strFrom.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        strFrom = Path.Combine(strFrom, "stubs", "racer")
        Dim strRoot = NewFolder()
        For Each strFile In Directory.GetFiles(strFrom, "*", SearchOption.AllDirectories)
            Dim strTo = strRoot & strFile.Substring(strFrom.Length + 1)
            Directory.CreateDirectory(Path.GetDirectoryName(strTo))
            File.Copy(strFile, strTo)
        Next
        Return strRoot
    End Function

    ''' <summary>The text of a file that a started program writes, once it holds strText (ten seconds at most).</summary>
    Function WaitFor(strPath As String, strText As String) As String
        For i = 1 To 100
            If File.Exists(strPath) AndAlso File.ReadAllText(strPath).Contains(strText) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return If(File.Exists(strPath), File.ReadAllText(strPath), "")
    End Function

    ''' <summary>Starts frmRaven in a fresh current folder whose RavenSettings.dat names strRoot's racer.exe.</summary>
    Function Start(strRoot As String) As frmRaven
        Environment.CurrentDirectory = NewFolder()
        File.WriteAllText("RavenSettings.dat", strRoot & "racer.exe")
        Dim frm As New frmRaven
        frm.Show()
        Return frm
    End Function

    ''' <summary>
    ''' Runs act. Each message box it raises is answered with answer and its text kept; any other
    ''' dialog is handed to onDialog, then closed. Returns the boxes' texts and onDialog's errors.
    ''' </summary>
    Function Dialogs(act As Action, Optional answer As DialogResult = DialogResult.OK,
                     Optional onDialog As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim seen As New List(Of Form)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick,
            Sub()
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not frm.Modal OrElse Not frm.Visible OrElse seen.Contains(frm) Then Continue For
                    seen.Add(frm)
                    If frm.GetType().Name = "MessageBoxForm" Then
                        texts.Add(CStr(frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)))
                        frm.DialogResult = answer
                    Else
                        ' Posted, so that the timer goes on answering the boxes onDialog raises.
                        frm.BeginInvoke(
                            Sub()
                                Try
                                    If onDialog IsNot Nothing Then onDialog(frm)
                                Catch ex As Exception
                                    texts.Add(ex.ToString())
                                End Try
                                If frm.Visible Then frm.Close()
                            End Sub)
                    End If
                Next
            End Sub
        tmr.Start()
        Try
            act()
        Finally
            tmr.Dispose()
        End Try
        Return texts
    End Function
End Module
