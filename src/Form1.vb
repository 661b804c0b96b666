''' <summary>
''' A Windows Forms tool that turns every matching image in one folder into fixed-size thumbnails
''' written to another folder. Directory choice, type filters, size and name adjustment come from
''' the form's controls. The Convert button clears earlier results and collects matching files into
''' fileCol. It then resizes each file and saves it in its own format under an adjusted name. Width
''' and height are checked and clamped when their text boxes lose focus, and Convert reads only
''' those stored values. The type checkboxes keep cbAll and the five single types in step through
''' their CheckedChanged handlers.
''' </summary>
Public Class Form1

    Public Enum FILETYPE
        NON
        JPG
        PNG
        BMP
        GIF
        TIF
    End Enum

    Public Enum NAMEADJ
        SUFF
        PREF
        NONE
    End Enum

    Private currentFileType As FILETYPE
    Private currentNameAdj As NAMEADJ
    ''' <summary>
    ''' These folders are only where the folder dialogs open; searching and saving read txtInDir and
    ''' txtOutDir instead.
    ''' </summary>
    Private currentInputDir As String
    Private currentOutputDir As String
    ''' <summary>
    ''' Holds a FileInfo for each file found by SearchThrough; ResetAll must clear it before each
    ''' search or files from earlier runs are converted again.
    ''' </summary>
    Private fileCol As Collection

    ''' <summary>
    ''' Thumbnail size in pixels used by Convert, updated only by WidthErrorCheck and
    ''' HeightErrorCheck.
    ''' </summary>
    Private currentWidth As Integer
    Private currentHeight As Integer

    ''' <summary>
    ''' Fallback size used when the typed value fails to parse or is zero or below.
    ''' </summary>
    Private dfltWidth As Integer
    Private dfltHeight As Integer

    ''' <summary>
    ''' Upper clamp for the typed size: 600 becomes 512.
    ''' </summary>
    Private maxWidth As Integer
    Private maxHeight As Integer

    ''' <summary>
    ''' Nothing in this class sets this to True, so the EULA dialog must set it before it closes or
    ''' the form shuts down.
    ''' </summary>
    Public EULAaccepted As Boolean = False

    Public AllThumbs_Version As String = " v1.0"

    '==========================================================================================
    '///////////////////////          Form Setup / Initialize           ///////////////////////
    '==========================================================================================
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Start EULA FORM
        FreeEULA.ShowDialog()
        'if accepted is true, then continue, otherwise close form / cut program
        If EULAaccepted = True Then
            ' ShowDialog is modal, so EULAaccepted is read only after the EULA form has closed.
            Init()
            'add version number to title bar
            Me.Text = Me.Text & AllThumbs_Version
        Else
            'cut program
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The dialogs start in the process's current directory, but the path boxes start empty, so
    ''' both folders must be picked before converting.
    ''' </summary>
    Private Sub Init()
        currentNameAdj = NAMEADJ.SUFF
        currentInputDir = CurDir()
        currentOutputDir = CurDir()
        fileCol = New Collection()
        dfltWidth = 100
        dfltHeight = 100
        maxWidth = 512
        maxHeight = 512
        currentWidth = dfltWidth
        currentHeight = dfltHeight
        txtInDir.Text = String.Empty
        txtOutDir.Text = String.Empty
        txtWidth.Text = dfltWidth
        txtHeight.Text = dfltHeight
    End Sub


    '==========================================================================================
    '///////////////////////           Get Extension Functs              ///////////////////////
    '==========================================================================================
    Private Function BmpExt(ByVal fName As String)
        ' Matching is case-insensitive, so "PHOTO.BMP" counts; every extension test returns its
        ' Boolean as Object because no return type is declared.
        Return fName.EndsWith(".bmp", True, Globalization.CultureInfo.CurrentCulture)
    End Function
    Private Function GifExt(ByVal fName As String)
        Return fName.EndsWith(".gif", True, Globalization.CultureInfo.CurrentCulture)
    End Function
    Private Function JpgExt(ByVal fName As String)
        ' ".jpg" does not match "photo.jpeg", so both endings are tested.
        Dim endsWithJpg As Boolean = False
        If fName.EndsWith(".jpg", True, Globalization.CultureInfo.CurrentCulture) Then
            endsWithJpg = True
        ElseIf fName.EndsWith(".jpeg", True, Globalization.CultureInfo.CurrentCulture) Then
            endsWithJpg = True
        End If
        Return endsWithJpg
    End Function
    Private Function PngExt(ByVal fName As String)
        Return fName.EndsWith(".png", True, Globalization.CultureInfo.CurrentCulture)
    End Function
    Private Function TifExt(ByVal fName As String)
        ' As with JPEG, ".tif" and ".tiff" are tested separately.
        Dim endsWithTif As Boolean = False
        If fName.EndsWith(".tif", True, Globalization.CultureInfo.CurrentCulture) Then
            endsWithTif = True
        ElseIf fName.EndsWith(".tiff", True, Globalization.CultureInfo.CurrentCulture) Then
            endsWithTif = True
        End If
        Return endsWithTif
    End Function
    Private Function GetFileExt(ByVal fName As String)
        ' The five tests cannot overlap, so the order only affects speed; a name with none of them
        ' yields NON.
        If JpgExt(fName) Then
            Return FILETYPE.JPG
        ElseIf PngExt(fName) Then
            Return FILETYPE.PNG
        ElseIf BmpExt(fName) Then
            Return FILETYPE.BMP
        ElseIf GifExt(fName) Then
            Return FILETYPE.GIF
        ElseIf TifExt(fName) Then
            Return FILETYPE.TIF
        Else
            Return FILETYPE.NON
        End If
    End Function

    '==========================================================================================
    '///////////////////////      Get Files from Dir Functions           ///////////////////////
    '==========================================================================================
    Private Function FileName_Extension(ByVal fName As String)
        ' Decides whether a file joins the conversion list by its extension alone; the file's
        ' contents are not examined.
        Dim readyForAdd As Boolean = False

        ' With cbAll checked the single-type boxes are ignored and any of the five image types is
        ' accepted.
        If cbAll.Checked Then
            If BmpExt(fName) Then
                readyForAdd = True
            ElseIf GifExt(fName) Then
                readyForAdd = True
            ElseIf JpgExt(fName) Then
                readyForAdd = True
            ElseIf PngExt(fName) Then
                readyForAdd = True
            ElseIf TifExt(fName) Then
                readyForAdd = True
            End If
        Else
            ' Each checked type is tested on its own, so several checked boxes act as an OR.
            If cbBmp.Checked = True Then
                If BmpExt(fName) Then
                    readyForAdd = True
                End If
            End If
            If cbJpg.Checked = True Then
                If JpgExt(fName) Then
                    readyForAdd = True
                End If
            End If
            If cbPng.Checked = True Then
                If PngExt(fName) Then
                    readyForAdd = True
                End If
            End If
            If cbGif.Checked = True Then
                If GifExt(fName) Then
                    readyForAdd = True
                End If
            End If
            If cbTif.Checked = True Then
                If TifExt(fName) Then
                    readyForAdd = True
                End If
            End If
        End If

        Return readyForAdd

    End Function

    Private Function SearchThrough(ByVal dir As String)
        ' Only files directly in the folder are listed, not those in subfolders; matches are
        ' appended to fileCol rather than replacing it.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(dir)
            If FileName_Extension(foundFile) Then
                'Create file info object
                Dim fInfo As System.IO.FileInfo = _
                    My.Computer.FileSystem.GetFileInfo(foundFile)
                'Add File Info object to Collection
                fileCol.Add(fInfo)
            End If
        Next

        ' Search ignores this return value and reads fileCol directly.
        Return fileCol
    End Function

    Private Function CheckEmptyDirectories()
        ' Both path boxes must be non-empty; whether the folders exist is not checked here.
        Dim dirGoods As Boolean = True
        If txtInDir.Text = "" Or txtInDir.Text = String.Empty Then
            dirGoods = False
        End If
        If txtOutDir.Text = "" Or txtOutDir.Text = String.Empty Then
            dirGoods = False
        End If
        Return dirGoods
    End Function
    Private Sub EmptyDirError()
        MsgBox("Please choose an Input Directory AND Output Directory...")
    End Sub

    '==========================================================================================
    '///////////////////////        Set Directories Functions            ///////////////////////
    '==========================================================================================
    Private Sub ChooseInputDirectory()
        ' Opening at the last chosen folder lets the user step from it; on Cancel the field and
        ' the text box both keep their old values.
        Dim ofdInDir As New FolderBrowserDialog
        ofdInDir.SelectedPath = currentInputDir
        If ofdInDir.ShowDialog() = Windows.Forms.DialogResult.OK Then
            currentInputDir = ofdInDir.SelectedPath
            txtInDir.Text = ofdInDir.SelectedPath
        Else
            'retain current input dir
        End If
    End Sub
    Private Sub ChooseOutputDirectory()
        ' Same as the input dialog, but for the thumbnail destination.
        Dim ofdOutputDir As New FolderBrowserDialog
        ofdOutputDir.SelectedPath = currentOutputDir
        If ofdOutputDir.ShowDialog() = Windows.Forms.DialogResult.OK Then
            currentOutputDir = ofdOutputDir.SelectedPath
            txtOutDir.Text = ofdOutputDir.SelectedPath
        Else
            'retain current Output dir
        End If
    End Sub
    Private Sub btnInDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInDir.Click
        ChooseInputDirectory()
    End Sub
    Private Sub btnOutDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutDir.Click
        ChooseOutputDirectory()
    End Sub

    '==========================================================================================
    '///////////////////////      Convert and Save Thumbnails            ///////////////////////
    '==========================================================================================

    Private Function ConvertStringToDouble(ByVal str As String, ByRef dbl As Double)
        ' Parses an optional leading '-' followed by digits and '.', writing the value to dbl and
        ' returning 0. It returns 1 for an empty string, 2 for any other character (including
        ' spaces or '+'), and 3 when no digit is present. dbl is written only on success.
        Dim nPos As Integer = 0
        Dim curChar As String
        Dim negative As Boolean = False
        Dim x As Double = 0.0
        Dim listBeforeDecimal As New Collection()
        Dim listAfterDecimal As New Collection()
        Dim passedDecimal As Boolean = False

        ' Without this guard Substring(0, 1) would fail on an empty string.
        If str.Length < 1 Then
            Return 1 'error 1 = empty string
        End If

        ' Only the first character may be a minus sign; a '-' anywhere else hits Case Else and
        ' returns 2.
        curChar = str.Substring(nPos, 1)
        If curChar = "-" Then
            negative = True
            nPos += 1
        End If

        ' Walks each remaining character; every '.' sets passedDecimal, so digits after the first
        ' dot all count as fractional.
        Do Until nPos + 1 > str.Length
            curChar = str.Substring(nPos, 1)
            Select Case curChar
                Case "."
                    passedDecimal = True
                Case "0"
                    If passedDecimal Then
                        listAfterDecimal.Add(0)
                    Else
                        listBeforeDecimal.Add(0)
                    End If
                Case "1"
                    If passedDecimal Then
                        listAfterDecimal.Add(1)
                    Else
                        listBeforeDecimal.Add(1)
                    End If
                Case "2"
                    If passedDecimal Then
                        listAfterDecimal.Add(2)
                    Else
                        listBeforeDecimal.Add(2)
                    End If
                Case "3"
                    If passedDecimal Then
                        listAfterDecimal.Add(3)
                    Else
                        listBeforeDecimal.Add(3)
                    End If
                Case "4"
                    If passedDecimal Then
                        listAfterDecimal.Add(4)
                    Else
                        listBeforeDecimal.Add(4)
                    End If
                Case "5"
                    If passedDecimal Then
                        listAfterDecimal.Add(5)
                    Else
                        listBeforeDecimal.Add(5)
                    End If
                Case "6"
                    If passedDecimal Then
                        listAfterDecimal.Add(6)
                    Else
                        listBeforeDecimal.Add(6)
                    End If
                Case "7"
                    If passedDecimal Then
                        listAfterDecimal.Add(7)
                    Else
                        listBeforeDecimal.Add(7)
                    End If
                Case "8"
                    If passedDecimal Then
                        listAfterDecimal.Add(8)
                    Else
                        listBeforeDecimal.Add(8)
                    End If
                Case "9"
                    If passedDecimal Then
                        listAfterDecimal.Add(9)
                    Else
                        listBeforeDecimal.Add(9)
                    End If
                Case Else
                    Return 2 'error 2 = invalid character in string
            End Select
            nPos += 1
        Loop

        Dim y As Double = 0.0
        ' A lone "-" or "." reaches here with no digits and returns 3.
        If listBeforeDecimal.Count = 0 And listAfterDecimal.Count = 0 Then
            Return 3 'error 3 = no ints
        Else
            ' Place values start at 10^(digits before the point minus 1): for "12.5", y starts at
            ' 10, giving 1*10 + 2*1 = 12.
            y = (10 ^ (listBeforeDecimal.Count - 1))
            For Each intBef As Integer In listBeforeDecimal
                x += (intBef * y)
                y /= 10
            Next
            ' Fractional digits are weighted 0.1, 0.01 and so on, so the trailing 5 of "12.5" adds
            ' 0.5, giving 12.5.
            y = 0.1
            For Each intAft As Integer In listAfterDecimal
                x += (intAft * y)
                y /= 10
            Next
            If negative Then
                x *= -1
            End If
            dbl = x
            Return 0
        End If
    End Function
    Private Sub WidthErrorCheck()
        ' nVal is an Integer passed to a ByRef Double, so VB copies the parsed Double back as a
        ' whole number when the call returns; "120.6" becomes 121.
        Dim nErr As Integer
        Dim nVal As Integer = 0
        nErr = ConvertStringToDouble(txtWidth.Text, nVal)
        If nErr <> 0 Then
            nVal = dfltWidth
        End If
        ' Examples: "abc" or "" gives 100, "-5" or "0" gives 100, "600" gives 512 and "120"
        ' stays 120.
        If nVal <= 0 Then
            nVal = dfltWidth
        End If
        If nVal > maxWidth Then
            nVal = maxWidth
        End If
        ' Writing the clamped value back makes the box show the size that will be used.
        txtWidth.Text = nVal
        currentWidth = nVal
    End Sub
    Private Sub HeightErrorCheck()
        Dim nErr As Integer
        Dim nVal As Integer = 0
        ' Same parsing and clamping as WidthErrorCheck, using the height default and maximum.
        nErr = ConvertStringToDouble(txtHeight.Text, nVal)
        If nErr <> 0 Then
            nVal = dfltHeight
        End If
        If nVal <= 0 Then
            nVal = dfltHeight
        End If
        If nVal > maxHeight Then
            nVal = maxHeight
        End If
        txtHeight.Text = nVal
        currentHeight = nVal
    End Sub
    Private Function GetFilename(ByVal str As String)
        ' Scans backwards from the last character until a '\' or '/' is found. size counts the
        ' characters passed, and nPos ends just after the separator.
        Dim nPos As Integer = str.Length - 1
        Dim size As Integer = 0
        Dim done As Boolean = False
        Dim CurChar As String = String.Empty
        Dim set_pos_checked As Boolean = False
        While (Not done)
            CurChar = str.Substring(nPos, 1)
            ' For "C:\a\cat.jpg" the backslash at index 4 stops the scan with size 7, so nPos
            ' moves to 5 and the result is "cat.jpg".
            If CurChar = "\" Or CurChar = "/" Then
                nPos += 1
                ' A path ending in a separator leaves nPos at the length and size at 0, so the
                ' result is an empty string.
                If nPos >= str.Length Then
                    set_pos_checked = True
                End If
                done = True
            Else
                nPos -= 1
                size += 1
                ' With no separator the scan reaches index 0, and the extra increment counts that
                ' first character; "cat" gives Substring(0, 3).
                If nPos <= 0 Then
                    size += 1
                    done = True
                End If
            End If
        End While

        ' Any out-of-range Substring here yields an empty name rather than an exception.
        Try
            CurChar = str.Substring(nPos, size)
        Catch e As Exception
            CurChar = ""
        End Try
        Return CurChar
    End Function

    Private Sub RemoveExt(ByRef entry As String)
        Dim extLength As Integer
        Dim resp As String = String.Empty
        ' Cuts the text at its last '.', so "my.photo.png" becomes "my.photo"; names from fileCol
        ' always carry one of the accepted extensions.
        extLength = 1
        For pos As Integer = entry.Length - 1 To 0 Step -1
            resp = entry.Substring(pos, 1)

            If resp = "." Then
                extLength = pos
                Exit For
            End If
        Next

        entry = entry.Substring(0, extLength)
    End Sub

    Private Sub SaveBitmap(ByVal bmp As Bitmap, ByVal fName As String, ByVal ext As FILETYPE)
        ' The output folder is read from the text box each time, and the source extension is
        ' dropped so the format's own extension can be added.
        Dim dir As String = txtOutDir.Text
        Dim bmpFile As String = GetFilename(fName)
        RemoveExt(bmpFile)
        'create modified Name
        If radSuffix.Checked Then
            bmpFile = bmpFile & txtNameAdj.Text
        ElseIf radPrefix.Checked Then
            bmpFile = txtNameAdj.Text & bmpFile
        Else
            'do nothing / leave as is
        End If
        ' The adjustment text is joined with no separator: "cat.jpg" with suffix "thumb" is
        ' written as "catthumb.jpeg" inside the output folder, joined with the platform's separator.
        bmpFile = IO.Path.Combine(dir, bmpFile)
        ' The output format matches the source type, but JPEG and TIFF files are always written
        ' with ".jpeg" and ".tiff" endings.
        Select Case ext
            Case FILETYPE.JPG
                bmpFile = bmpFile & ".jpeg"
                bmp.Save(bmpFile, System.Drawing.Imaging.ImageFormat.Jpeg)
            Case FILETYPE.PNG
                bmpFile = bmpFile & ".png"
                bmp.Save(bmpFile, System.Drawing.Imaging.ImageFormat.Png)
            Case FILETYPE.BMP
                bmpFile = bmpFile & ".bmp"
                bmp.Save(bmpFile, System.Drawing.Imaging.ImageFormat.Bmp)
            Case FILETYPE.GIF
                bmpFile = bmpFile & ".gif"
                bmp.Save(bmpFile, System.Drawing.Imaging.ImageFormat.Gif)
            Case FILETYPE.TIF
                bmpFile = bmpFile & ".tiff"
                bmp.Save(bmpFile, System.Drawing.Imaging.ImageFormat.Tiff)
            ' NON writes nothing; files reach here only after FileName_Extension accepted one of
            ' the five extensions, and GetFileExt applies the same tests.
            Case Else
                'do nothing
        End Select

    End Sub

    Private Function Search()
        ' Searching happens only when both path boxes are filled; the Boolean tells the caller
        ' whether fileCol was filled.
        If Not CheckEmptyDirectories() Then
            Call EmptyDirError()
            Return False
        Else : SearchThrough(txtInDir.Text)
            Return True
        End If
    End Function

    Private Sub Convert()
        Dim itemFileType As FILETYPE = FILETYPE.BMP
        ' The target rectangle is fixed once per run, so every image is stretched to exactly the
        ' current width and height, whatever its aspect ratio.
        Dim dstRectangle As New Rectangle(0, 0, currentWidth, currentHeight)
        ' The source rectangle is resized per image to cover the whole original.
        Dim srcRectangle As New Rectangle(0, 0, 0, 0)
        Dim count As Integer = 0
        ' * foreach files found in dir, open and convert file then save as 'itemFileType'
        For Each item As IO.FileInfo In fileCol
            count += 1
            lblProgress.Text = "File " + count.ToString + " of " + fileCol.Count.ToString
            ' * orig image size
            Using bmpImage As Bitmap = New Bitmap(item.FullName)
                srcRectangle.Width = bmpImage.Width
                srcRectangle.Height = bmpImage.Height

                ' The type is worked out from the file's name, not its contents.
                itemFileType = GetFileExt(item.Name)

                Using newImage As New Bitmap(currentWidth, currentHeight)
                    Using thumbG As Graphics = Graphics.FromImage(newImage)
                        ' Drawing the full source into the target rectangle scales it; the Using
                        ' blocks release the source and thumbnail bitmaps after each file.
                        thumbG.DrawImage(bmpImage, dstRectangle, srcRectangle, GraphicsUnit.Pixel)
                        Call SaveBitmap(newImage, item.FullName, itemFileType)
                    End Using
                End Using
            End Using

            ' Progress is a fraction of the file count: file 3 of 4 gives 0.75, shown as 75.
            Call UpdateProgressBar(count / fileCol.Count)

        Next
        ' With an empty fileCol the loop is skipped and the label goes straight to "Completed".
        lblProgress.Text = "Completed"
    End Sub

    Private Sub UpdateProgressBar(ByVal perc As Double)
        ' The Double-to-Integer conversion rounds, so 2/3 of the files shows as 67.
        Dim iPerc As Integer = perc * 100
        pbProgress.Value = iPerc
    End Sub
    Private Sub ResetAll()
        Call ResetProgressBar()
        ' Clearing here stops files from a previous run being appended to again by SearchThrough.
        fileCol.Clear()
    End Sub
    Private Sub ResetProgressBar()
        pbProgress.Value = 0
        lblProgress.Text = ""
    End Sub

    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        ' Progress and the file list are cleared before the new search, even if the search is then
        ' refused.
        Call ResetAll()
        'Search the input directory for filetypes selected
        If Not Search() Then
        Else
            ' txtNameAdj is enabled only while Suffix or Prefix is selected; radNone disables it.
            ' An empty adjustment keeps the name, as None does.
            If txtNameAdj.Enabled = True And txtNameAdj.Text <> "" Then
                Call Convert()
            Else
                'check if input dir is same as output dir (meaning the names are not modified)
                If txtInDir.Text <> txtOutDir.Text Then
                    Call Convert()
                Else
                    MsgBox("When selecting the same Folder/Directory for both Input and Output, you cannot select None for Name Adjustments as this will over-write your original files.", _
                           MsgBoxStyle.OkOnly, "Conversion Blocked by All Thumbs")
                End If
            End If

        End If

    End Sub

    '==========================================================================================
    '///////////////////////          FileTypes ChecBox Stuff           ///////////////////////
    '==========================================================================================
    Private Sub SetAllExtFalse()
        ' Unchecking each type raises its CheckedChanged handler, which runs CheckIfNoExtChecked;
        ' cbAll is already checked by then, so nothing more changes.
        cbJpg.Checked = False
        cbPng.Checked = False
        cbBmp.Checked = False
        cbGif.Checked = False
        cbTif.Checked = False
    End Sub
    Private Sub CheckIfAllExtChecked()
        ' When all five single types end up checked, cbAll is checked instead, and its handler
        ' then clears the five.
        If cbJpg.Checked Then
            If cbPng.Checked Then
                If cbBmp.Checked Then
                    If cbGif.Checked Then
                        If cbTif.Checked Then
                            cbAll.Checked = True
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub CheckIfNoExtChecked()
        ' If no single type is checked, cbAll is re-checked so that some filter always stays
        ' active.
        If Not cbJpg.Checked Then
            If Not cbPng.Checked Then
                If Not cbBmp.Checked Then
                    If Not cbGif.Checked Then
                        If Not cbTif.Checked Then
                            cbAll.Checked = True
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub cbAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAll.CheckedChanged
        ' cbAll and the single types are exclusive: checking it clears them, and unchecking it
        ' with nothing else checked turns it straight back on.
        If cbAll.Checked Then
            Call SetAllExtFalse()
        Else
            Call CheckIfNoExtChecked()
        End If
    End Sub
    Private Sub cbJpg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbJpg.CheckedChanged
        If cbJpg.Checked Then
            ' Choosing a specific type turns off the all-types mode before testing whether all
            ' five are now selected; the other four type handlers follow the same pattern.
            cbAll.Checked = False
            Call CheckIfAllExtChecked()
        Else
            Call CheckIfNoExtChecked()
        End If

    End Sub
    Private Sub cbPng_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPng.CheckedChanged
        If cbPng.Checked Then
            cbAll.Checked = False
            Call CheckIfAllExtChecked()
        Else
            Call CheckIfNoExtChecked()
        End If
    End Sub
    Private Sub cbBmp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBmp.CheckedChanged
        If cbBmp.Checked Then
            cbAll.Checked = False
            Call CheckIfAllExtChecked()
        Else
            Call CheckIfNoExtChecked()
        End If
    End Sub
    Private Sub cbGif_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGif.CheckedChanged
        If cbGif.Checked Then
            cbAll.Checked = False
            Call CheckIfAllExtChecked()
        Else
            Call CheckIfNoExtChecked()
        End If
    End Sub
    Private Sub cbTif_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTif.CheckedChanged
        If cbTif.Checked Then
            cbAll.Checked = False
            Call CheckIfAllExtChecked()
        Else
            Call CheckIfNoExtChecked()
        End If
    End Sub

    '==========================================================================================
    '///////////////////////          HEIGHT N WIDTH ETC STUFf          ///////////////////////
    '==========================================================================================
    Private Sub txtWidth_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWidth.LostFocus
        ' Validation runs only on focus loss, so currentWidth keeps its last checked value until
        ' the box is left.
        Call WidthErrorCheck()
    End Sub

    Private Sub txtHeight_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHeight.LostFocus
        Call HeightErrorCheck()
    End Sub

    Private Sub radSuffix_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radSuffix.CheckedChanged
        If radSuffix.Checked Then
            txtNameAdj.Enabled = True
        End If
    End Sub
    Private Sub radPrefix_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radPrefix.CheckedChanged
        If radPrefix.Checked Then
            txtNameAdj.Enabled = True
        End If
    End Sub
    Private Sub radNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNone.CheckedChanged
        ' This runs on every change of radNone, whether it is being checked or unchecked.
        txtNameAdj.Enabled = False
    End Sub


End Class
