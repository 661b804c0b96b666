Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports Xunit

' One test a job of the program, then the refusals that CONVERT rests on. Each works the main
' window behind the accepted licence dialog, on images that it makes in a folder of its own.
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a fresh instance, so every test works in its own folder under the temp path;
    ''' the "N" format gives the Guid as 32 hex digits with no hyphens, and Dispose removes the
    ''' whole tree afterwards.
    ''' </summary>
    Private ReadOnly work As String = Path.Combine(Path.GetTempPath(), "allthumbs" & Guid.NewGuid().ToString("N"))
    Private ReadOnly inDir As String = Path.Combine(work, "in")
    Private ReadOnly outDir As String = Path.Combine(work, "out")

    ' The images of the input folder by base name, with the extension and format of their type.
    Private Shared ReadOnly images As (Name As String, Source As String, Saved As String, Format As ImageFormat)() = {
        ("a.b", ".gif", ".gif", ImageFormat.Gif), ("cat", ".jpg", ".jpeg", ImageFormat.Jpeg),
        ("dog", ".PNG", ".png", ImageFormat.Png), ("pic", ".bmp", ".bmp", ImageFormat.Bmp),
        ("scan", ".tif", ".tiff", ImageFormat.Tiff)}

    ''' <summary>
    ''' Builds the input folder: five blank 40x30 images, one per type, plus a text file and a copy
    ''' of an image in the subfolder "sub". The tests expect exactly five thumbnails, so the text
    ''' file and the nested copy must both be passed over. The base name "a.b", the upper-case
    ''' ".PNG" and the ".jpg" source that is expected back as ".jpeg" test how names and extensions
    ''' are read.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Path.Combine(inDir, "sub"))
        Directory.CreateDirectory(outDir)
        For Each image In images
            Using bmp As New Bitmap(40, 30)
                bmp.Save(Path.Combine(inDir, image.Name & image.Source), image.Format)
            End Using
        Next
        File.WriteAllText(Path.Combine(inDir, "notes.txt"), "not an image")
        File.Copy(Path.Combine(inDir, "dog.PNG"), Path.Combine(inDir, "sub", "deep.png"))
    End Sub

    ''' <summary>
    ''' Runs after each test, even one that failed; deleting recursively takes the output folder and
    ''' every thumbnail with it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(work, True)
    End Sub

    ''' <summary>
    ''' Sorts ordinally so that the result compares element by element with Thumbs, whatever the
    ''' order the file system returns and whatever the culture.
    ''' </summary>
    Private Function Written() As String()
        Return Directory.GetFiles(outDir).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
    End Function

    ''' <summary>
    ''' Gives the expected output names. The types are matched against the saved extension, not the
    ''' source one, and none means all five. For example, Thumbs(Function(n) n &amp; "thumb",
    ''' ".png", ".gif") gives {"a.bthumb.gif", "dogthumb.png"}.
    ''' </summary>
    Private Shared Function Thumbs(name As Func(Of String, String), ParamArray types As String()) As String()
        Return images.Where(Function(i) types.Length = 0 OrElse types.Contains(i.Saved)).
            Select(Function(i) name(i.Name) & i.Saved).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
    End Function

    ''' <summary>
    ''' Each ChooseFolder sets up its dialog handler before it presses the button, so the two calls
    ''' run one after the other within the message loop.
    ''' </summary>
    Private Sub ChooseBothFolders(win As Form1)
        ChooseFolder(win.btnInDir, inDir, True)
        ChooseFolder(win.btnOutDir, outDir, True)
    End Sub

    <Fact>
    Public Sub Start_AcceptOpensTheWindowWithItsDefaults_DeclineEndsTheProgram()
        ' The second run declines, so Form1 never opens and RunProgram returns Nothing.
        Dim shown = RunProgram(True, Sub(win)
                                         Assert.Equal("All Thumbs v1.0", win.Text)
                                         Assert.Equal({"100", "100", "thumb", "", ""},
                                                      {win.txtWidth.Text, win.txtHeight.Text, win.txtNameAdj.Text, win.txtInDir.Text, win.txtOutDir.Text})
                                         Assert.True(win.cbAll.Checked AndAlso win.radSuffix.Checked)
                                     End Sub)
        Assert.NotNull(shown)
        Assert.Null(RunProgram(False, Nothing))
    End Sub

    <Fact>
    Public Sub Folders_OkTakesTheChosenFolder_CancelKeepsTheLast()
        RunProgram(True, Sub(win)
                             ChooseBothFolders(win)
                             ChooseFolder(win.btnInDir, outDir, False)
                             Assert.Equal({inDir, outDir}, {win.txtInDir.Text, win.txtOutDir.Text})
                         End Sub)
    End Sub

    <Fact>
    Public Sub Convert_WritesEveryTopLevelImageAsAThumbnailOfItsType_OncePerClick()
        RunProgram(True, Sub(win)
                             Dim progress As New List(Of String)
                             AddHandler win.lblProgress.TextChanged, Sub() progress.Add(win.lblProgress.Text)
                             ChooseBothFolders(win)
                             ' Clicking twice rewrites the same names, so the output still holds
                             ' only five files, while the progress label records both runs.
                             win.btnConvert.PerformClick()
                             win.btnConvert.PerformClick()

                             Assert.Equal(Thumbs(Function(n) n & "thumb"), Written())
                             For Each kind In images
                                 Using thumb = Image.FromFile(Path.Combine(outDir, kind.Name & "thumb" & kind.Saved))
                                     ' The source is 40x30 but the thumbnail is the full 100x100,
                                     ' so neither keeps the other's aspect.
                                     Assert.Equal(New Size(100, 100), thumb.Size)
                                     Assert.Equal(kind.Format, thumb.RawFormat)
                                 End Using
                             Next
                             ' With five inputs one run shows "File 1 of 5" through "File 5 of 5",
                             ' then "Completed". Between the runs the label is cleared to "",
                             ' which is why that empty entry sits between the two sequences.
                             Dim oneRun = Enumerable.Range(1, 5).Select(Function(i) "File " & i & " of 5").Append("Completed")
                             Assert.Equal(oneRun.Append("").Concat(oneRun), progress)
                             Assert.Equal(100, win.pbProgress.Value)
                         End Sub)
    End Sub

    <Fact>
    Public Sub FileTypes_AllAndSingleTypesStayExclusive_OnlyCheckedTypesAreConverted()
        RunProgram(True, Sub(win)
                             ' All and the single types exclude each other. Checking a single type
                             ' clears All, and clearing the last single type sets All again.
                             ' Checking all five single types falls back to All with none of them
                             ' checked, and All itself cannot be cleared directly.
                             Dim singles = {win.cbJpg, win.cbPng, win.cbBmp, win.cbGif, win.cbTif}
                             win.cbJpg.Checked = True
                             Assert.False(win.cbAll.Checked)
                             win.cbJpg.Checked = False
                             Assert.True(win.cbAll.Checked)
                             For Each box In singles
                                 box.Checked = True
                             Next
                             Assert.True(win.cbAll.Checked)
                             Assert.DoesNotContain(singles, Function(box) box.Checked)
                             win.cbAll.Checked = False
                             Assert.True(win.cbAll.Checked)

                             win.cbPng.Checked = True
                             win.cbGif.Checked = True
                             ChooseBothFolders(win)
                             win.btnConvert.PerformClick()
                             ' With only PNG and GIF checked, the other three types must produce
                             ' no thumbnail.
                             Assert.Equal(Thumbs(Function(n) n & "thumb", ".png", ".gif"), Written())
                         End Sub)
    End Sub

    <Fact>
    Public Sub Size_IsMendedOnLeavingTheBox_AndConvertUsesIt()
        ' Text, a negative number and zero each leave "100" once the box is left, and 600 is cut
        ' to 512. That leaves width 64 and height 512, which the converted JPEG must match
        ' exactly.
        RunProgram(True, Sub(win)
                             TypeInto(win.txtWidth, "abc")
                             Assert.Equal("100", win.txtWidth.Text)
                             TypeInto(win.txtWidth, "-5")
                             Assert.Equal("100", win.txtWidth.Text)
                             TypeInto(win.txtWidth, "0")
                             Assert.Equal("100", win.txtWidth.Text)
                             TypeInto(win.txtHeight, "0")
                             Assert.Equal("100", win.txtHeight.Text)
                             TypeInto(win.txtHeight, "600")
                             Assert.Equal("512", win.txtHeight.Text)
                             TypeInto(win.txtWidth, "64")

                             ChooseBothFolders(win)
                             win.btnConvert.PerformClick()
                             Using thumb = Image.FromFile(Path.Combine(outDir, "catthumb.jpeg"))
                                 Assert.Equal(New Size(64, 512), thumb.Size)
                             End Using
                         End Sub)
    End Sub

    <Fact>
    Public Sub Names_PrefixLeadsTheName_NoneKeepsItAndDisablesTheBox()
        ' The prefix run writes names such as "t_cat.jpeg". The None run then writes unchanged
        ' names such as "cat.jpeg" beside them, giving ten files, and it also disables the name
        ' box.
        RunProgram(True, Sub(win)
                             ChooseBothFolders(win)
                             win.radPrefix.Checked = True
                             win.txtNameAdj.Text = "t_"
                             win.btnConvert.PerformClick()
                             Assert.Equal(Thumbs(Function(n) "t_" & n), Written())

                             win.radNone.Checked = True
                             Assert.False(win.txtNameAdj.Enabled)
                             win.btnConvert.PerformClick()
                             Assert.Equal(Thumbs(Function(n) "t_" & n).Concat(Thumbs(Function(n) n)).OrderBy(Function(f) f, StringComparer.Ordinal), Written())
                         End Sub)
    End Sub

    <Fact>
    Public Sub Convert_RefusesWithoutBothFolders_AndUnchangedNamesIntoTheInputFolder()
        ' The inputs are taken before the run so that the end can show that no refusal touched the
        ' input folder or wrote any output. MessageOf returns "caption: text", so EndsWith checks
        ' the text and StartsWith the caption. With the same folder on both sides, an empty name
        ' adjustment and None are each refused.
        Dim inputs = Directory.GetFiles(inDir)
        RunProgram(True, Sub(win)
                             ChooseFolder(win.btnInDir, inDir, True)
                             Assert.EndsWith(": Please choose an Input Directory AND Output Directory...", MessageOf(win.btnConvert))

                             ChooseFolder(win.btnOutDir, inDir, True)
                             win.txtNameAdj.Text = ""
                             Assert.StartsWith("Conversion Blocked by All Thumbs: When selecting the same Folder/Directory", MessageOf(win.btnConvert))
                             win.radNone.Checked = True
                             Assert.StartsWith("Conversion Blocked by All Thumbs: When selecting the same Folder/Directory", MessageOf(win.btnConvert))
                         End Sub)
        Assert.Equal(inputs, Directory.GetFiles(inDir))
        Assert.Empty(Written())
    End Sub

End Class
