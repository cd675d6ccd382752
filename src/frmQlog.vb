' Shows the qlog.txt file that sits in the same folder as racer.exe. The Open item hands the file
' to the shell. The three display items each clear lstQlog, read every line of the file, and list
' only the lines that contain their own severity tag. Each handler builds the log path from
' strRcrSpot by replacing the exe name. Errors in loading or in the display handlers are shown in
' a message box instead of being raised.
Imports System.IO

Public Class frmQlog
    ''' <summary>
    ''' Full path of racer.exe, set by the caller before any menu item is clicked; every handler
    ''' takes the log's path from it, and finds no log when it is left Nothing.
    ''' </summary>
    Public strRcrSpot As String
    Private Sub frmQlog_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            lstQlog.Items.Clear()
            ' This placeholder stays until a display handler clears the list.
            lstQlog.Items.Add("Please click a button above to see Qlog entries.")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        ' Replace ignores case here, so C:\Racer\racer.exe and C:\Racer\Racer.exe both become
        ' C:\Racer\qlog.txt.
        Dim strQlog As String = Replace(strRcrSpot, "racer.exe", "qlog.txt", Compare:=CompareMethod.Text)

        If Not File.Exists(strQlog) Then
            MessageBox.Show("Error No Qlog found", "Error Message", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim p As New Process
            Dim pi As New ProcessStartInfo(strQlog)
            ' Shell execution opens the text file in whatever program is associated with it,
            ' instead of starting it as an executable.
            pi.UseShellExecute = True
            pi.WindowStyle = ProcessWindowStyle.Normal
            p.StartInfo = pi
            p.Start()
        End If
    End Sub
    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub DisplayInfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisplayInfoToolStripMenuItem.Click
        Try
            lstQlog.Items.Clear()
            Dim strQlog As String = Replace(strRcrSpot, "racer.exe", "qlog.txt", Compare:=CompareMethod.Text)

            ' When the file is missing, the list is left empty and no message is shown, unlike the
            ' Open item, which reports it.
            If File.Exists(strQlog) Then
                ' The whole file is read at once. A locked or unreadable file throws, and the
                ' Catch below reports it.
                Dim strQlogLines = File.ReadAllLines(strQlog)

                For i As Integer = 0 To strQlogLines.Length - 1
                    ' Contains is case-sensitive and must match the padded tag exactly. A line
                    ' with "(INFO ) track loaded" is listed, while one with "(info )" is not.
                    If strQlogLines(i).Contains("(INFO )") Then
                        lstQlog.Items.Add(strQlogLines(i))
                    End If
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub DisplayWarningsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisplayWarningsToolStripMenuItem.Click
        Try
            lstQlog.Items.Clear()
            Dim strQlog As String = Replace(strRcrSpot, "racer.exe", "qlog.txt", Compare:=CompareMethod.Text)

            If File.Exists(strQlog) Then
                Dim strQlogLines = File.ReadAllLines(strQlog)

                For i As Integer = 0 To strQlogLines.Length - 1
                    ' The same filter as the info handler, with the padded warning tag.
                    If strQlogLines(i).Contains("(WARN )") Then
                        lstQlog.Items.Add(strQlogLines(i))
                    End If
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

    Private Sub DisplayFatalsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisplayFatalsToolStripMenuItem.Click
        Try
            lstQlog.Items.Clear()
            Dim strQlog As String = Replace(strRcrSpot, "racer.exe", "qlog.txt", Compare:=CompareMethod.Text)

            If File.Exists(strQlog) Then
                Dim strQlogLines = File.ReadAllLines(strQlog)

                For i As Integer = 0 To strQlogLines.Length - 1
                    ' This tag has no padding space, unlike the info and warning tags.
                    If strQlogLines(i).Contains("(FATAL)") Then
                        lstQlog.Items.Add(strQlogLines(i))
                    End If
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error")
        End Try
    End Sub

End Class
