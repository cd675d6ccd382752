' Lets the user pick a paint, an engine and an other option for one car folder, and applies the
' picks by copying files into that folder. On load, each option group's subfolders are stored in
' an array and labelled in a list control in the same order, so a control's selected index picks
' the matching folder. Picking an entry shows that folder's preview picture. OK copies each picked
' folder's files into the car folder and closes. strCarLoc must be set before the form loads,
' because every path is built from it.
Option Compare Text
Imports System.IO

Public Class frmCarOption

    ''' <summary>
    ''' Car folder root, written without a trailing backslash because the code appends "\" itself.
    ''' </summary>
    Public strCarLoc As String
    ''' <summary>
    ''' Each array holds full subfolder paths, parallel to the items of cboPaint, cboEngine and
    ''' lstOtherOptions. An array stays Nothing when its option folder is missing.
    ''' </summary>
    Public strPaintAry, strEngineAry, strOtherAry As String()

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        ' Index -1 means nothing is picked, which includes an empty list. Copies run engine, then
        ' paint, then other, with overwrite on, so a file name found in several picked folders
        ' ends up with the last copy's content.
        If Not cboEngine.SelectedIndex = -1 Then CopyEngineFiles()
        If Not cboPaint.SelectedIndex = -1 Then CopyPaintFiles()
        If Not lstOtherOptions.SelectedIndex = -1 Then CopyOtherFiles()

        MessageBox.Show("Changes made successfully.", "Good News!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()

    End Sub

    Private Sub CopyEngineFiles()

        Dim strDirectory As String = strEngineAry(cboEngine.SelectedIndex)

        For Each fiFile As FileInfo In (New DirectoryInfo(strDirectory).GetFiles())

            ' Destination is the car folder plus the file's own name:
            ' C:\car\Engine_variants\V8\engine.ini becomes C:\car\engine.ini. Only
            ' top-level files are copied, not subfolders.
            Dim strDest As String = strCarLoc & "\" & fiFile.Name

            ' Removing strCarLoc leaves "\" plus the file name, so both tests check only the
            ' lower-cased file name. Files such as preview.jpg and variant.ini stay behind, and
            ' every other file overwrites the one in the car folder.
            If strDest.Replace(strCarLoc, "").ToLower.Contains("preview") Then
            ElseIf strDest.Replace(strCarLoc, "").ToLower.Contains("variant") Then
            Else
                File.Copy(fiFile.FullName, strDest, True)
            End If

        Next
    End Sub

    Private Sub CopyPaintFiles()

        Dim strDirectory As String = strPaintAry(cboPaint.SelectedIndex)

        For Each fiFile As FileInfo In (New DirectoryInfo(strDirectory).GetFiles())

            ' Same skip rule as the engine copy: names containing preview or variant are not
            ' copied.
            Dim strDest As String = strCarLoc & "\" & fiFile.Name

            If strDest.Replace(strCarLoc, "").ToLower.Contains("preview") Then
            ElseIf strDest.Replace(strCarLoc, "").ToLower.Contains("variant") Then
            Else
                File.Copy(fiFile.FullName, strDest, True)
            End If

        Next
    End Sub

    Private Sub CopyOtherFiles()

        Dim strDirectory As String = strOtherAry(lstOtherOptions.SelectedIndex)

        For Each fiFile As FileInfo In (New DirectoryInfo(strDirectory).GetFiles())

            ' Same skip rule as the engine copy, applied to the picked other-option folder.
            Dim strDest As String = strCarLoc & "\" & fiFile.Name

            If strDest.Replace(strCarLoc, "").ToLower.Contains("preview") Then
            ElseIf strDest.Replace(strCarLoc, "").ToLower.Contains("variant") Then
            Else
                File.Copy(fiFile.FullName, strDest, True)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Closes without copying anything.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub LoadPaintList()

        ' Items are added in array order, so item i labels strPaintAry(i).
        For Each strDir As String In strPaintAry

            cboPaint.Items.Add(ReadOptionFile(strDir))

        Next

    End Sub

    ''' <summary>
    ''' Builds the display label for one option subfolder.
    ''' </summary>
    Private Function ReadOptionFile(strDirectory As String) As String

        Dim strVariantFile As String = strDirectory & "\variant.ini"
        Dim strVarName As String = strVariantFile.Replace(strCarLoc, "")

        If File.Exists(strVariantFile) Then
            Dim reader As StreamReader = File.OpenText(strVariantFile)
            While reader.Peek <> -1
                ' The line that holds name=, minus "name=", is the label, with or without
                ' the brackets around it.
                Dim strLine As String = reader.ReadLine.Trim
                ' Each matching line overwrites strVarName, so the last name= line in the file
                ' wins.
                If strLine.Contains("name=") Then strVarName = strLine.Replace("name=", "")
            End While
            ' Closing the reader releases the ini file.
            reader.Close()
        End If

        ' Without variant.ini, or without a name= line in it, the label is the ini path
        ' relative to the car folder, such as \raven_variants\Red\variant.ini.
        Return strVarName

    End Function

    Private Sub frmCarOption_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim strVariant, strEngine, strOverride, strMisc As String

        ' Every option folder sits directly under the car folder.
        strVariant = strCarLoc & "\raven_variants"
        strEngine = strCarLoc & "\Engine_variants"
        strOverride = strCarLoc & "\Other_variants"
        strMisc = strCarLoc & "\Misc_variants"

        'Load the paints
        If Directory.Exists(strVariant) Then
            strPaintAry = Directory.GetDirectories(strVariant)
            LoadPaintList()
        Else
            ' Paint folders are tried in order: raven_variants, then paint_variants, then
            ' color_variants. Only the first one that exists is loaded. If none exists,
            ' strPaintAry stays Nothing and cboPaint stays empty.
            If Directory.Exists(strVariant.Replace("raven_variants", "paint_variants")) Then
                strVariant = strVariant.Replace("raven_variants", "paint_variants")
                strPaintAry = Directory.GetDirectories(strVariant)
                LoadPaintList()
            ElseIf Directory.Exists(strVariant.Replace("raven_variants", "color_variants")) Then
                strVariant = strVariant.Replace("raven_variants", "color_variants")
                strPaintAry = Directory.GetDirectories(strVariant)
                LoadPaintList()
            End If
        End If

        'Load the Engines
        If Directory.Exists(strEngine) Then
            strEngineAry = Directory.GetDirectories(strEngine)
            For Each strDir As String In strEngineAry
                cboEngine.Items.Add(ReadOptionFile(strDir))
            Next
        End If

        'Load the Other Options / overrides
        If Directory.Exists(strOverride) Then
            strOtherAry = Directory.GetDirectories(strOverride)
            For Each strDir As String In strOtherAry
                lstOtherOptions.Items.Add(ReadOptionFile(strDir))
            Next
        Else
            ' Misc_variants is read only when Other_variants is absent, and both fill the same
            ' list and array.
            If Directory.Exists(strMisc) Then
                strOtherAry = Directory.GetDirectories(strMisc)
                For Each strDir As String In strOtherAry
                    lstOtherOptions.Items.Add(ReadOptionFile(strDir))
                Next
            End If
        End If

        'Reset index
        lstOtherOptions.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Image.FromFile keeps its file open until the image is disposed, so the old preview is
    ''' released first. Lookup order for a folder such as ...\Red is Red\preview.jpg, then
    ''' Red\preview.bmp, then the built-in placeholder image.
    ''' </summary>
    Private Sub cboPaint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPaint.SelectedIndexChanged
        picPreview.Image.Dispose() 'frees the last preview file
        Dim pic As String = Path.GetFullPath(strPaintAry(cboPaint.SelectedIndex) & "\preview.jpg")
        If File.Exists(pic) Then
            picPreview.Image = System.Drawing.Image.FromFile(pic)
        Else
            pic = pic.Replace(".jpg", ".bmp")
            If File.Exists(pic) Then
                picPreview.Image = System.Drawing.Image.FromFile(pic)
            Else
                picPreview.Image = My.Resources.raven_no_preview
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same preview lookup as the paint list, using the picked engine folder.
    ''' </summary>
    Private Sub cboEngine_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEngine.SelectedIndexChanged
        picPreview.Image.Dispose()
        Dim pic As String = Path.GetFullPath(strEngineAry(cboEngine.SelectedIndex) & "\preview.jpg")
        If File.Exists(pic) Then
            picPreview.Image = System.Drawing.Image.FromFile(pic)
        Else
            pic = pic.Replace(".jpg", ".bmp")
            If File.Exists(pic) Then
                picPreview.Image = System.Drawing.Image.FromFile(pic)
            Else
                picPreview.Image = My.Resources.raven_no_preview
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same preview lookup as the paint list, using the picked other-option folder.
    ''' </summary>
    Private Sub lstOtherOptions_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstOtherOptions.SelectedIndexChanged
        picPreview.Image.Dispose()
        Dim pic As String = Path.GetFullPath(strOtherAry(lstOtherOptions.SelectedIndex) & "\preview.jpg")
        If File.Exists(pic) Then
            picPreview.Image = System.Drawing.Image.FromFile(pic)
        Else
            pic = pic.Replace(".jpg", ".bmp")
            If File.Exists(pic) Then
                picPreview.Image = System.Drawing.Image.FromFile(pic)
            Else
                picPreview.Image = My.Resources.raven_no_preview
            End If
        End If
    End Sub

End Class
