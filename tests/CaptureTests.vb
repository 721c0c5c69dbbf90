Imports System.Drawing.Imaging
Imports System.Reflection

''' <summary>
''' The two capture jobs on a map opened from a .pmt file: Capture (frmCapture saves the client
''' area of the window it was opened from) and Edit > Capture Map (the Screen Shot Viewer).
''' </summary>
<TestFixture>
Public Class CaptureTests

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "CaptureTests")

    <OneTimeSetUp>
    Public Sub OpenMap()
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        Dim pmt As String = Path.Combine(dir, "map.pmt")
        File.WriteAllLines(pmt, {"Capture map", "1|Cars are fast|2||False", "2|Fast is fun|3||False", "3|Fun sells cars|1||True", "4|Roads are busy|1||True", "A comment"})
        Dim main As FormMain = ProgramHost.Main
        ' The main screen takes input once the splash screen has closed.
        WaitUntil(Function() OnUi(Function() Not Application.OpenForms.OfType(Of FormSplash)().Any()))
        Dim p = Begin(Sub() main.OpenToolStripMenuItem.PerformClick())
        AnswerFileDialog(pmt)
        Finish(p)
        OnUi(Sub() main.btnMap.PerformClick())
    End Sub

    <OneTimeTearDown>
    Public Sub NewProject()
        OnUi(Sub() ProgramHost.Main.btnNew.PerformClick())
    End Sub

    ''' <summary>Clicks, answers the save dialog with name and returns the saved image's format and size.</summary>
    Private Function Capture(ByVal click As Action, ByVal name As String) As Tuple(Of ImageFormat, Size)
        Dim file As String = Path.Combine(dir, name)
        Dim p = Begin(click)
        AnswerFileDialog(file)
        Finish(p)
        Using img As Image = Image.FromFile(file)
            Return Tuple.Create(img.RawFormat, img.Size)
        End Using
    End Function

    <Test>
    Public Sub CaptureSavesTheClientAreaOfTheWindowItWasOpenedFrom()
        Dim main As FormMain = ProgramHost.Main

        ' The chart window's Capture button, with the chart window active as after the user's click.
        Dim pc = Begin(Sub() main.btnResize.PerformClick())
        Dim chart As FormChart = WaitForForm(Of FormChart)()
        WaitUntil(Function() OnUi(Function() Form.ActiveForm Is chart))
        Dim shot = Capture(Sub() chart.btnCapture.PerformClick(), "x.bmp")
        Assert.That(shot.Item1, [Is].EqualTo(ImageFormat.Bmp))
        Assert.That(shot.Item2, [Is].EqualTo(OnUi(Function() chart.ClientSize)))
        OnUi(Sub() chart.Close())
        Finish(pc)

        Dim client As Size = OnUi(Function() main.ClientSize)
        shot = Capture(Sub() main.btnCapture.PerformClick(), "x.png")
        Assert.That(shot.Item1, [Is].EqualTo(ImageFormat.Png))
        Assert.That(shot.Item2, [Is].EqualTo(client))
        Assert.That(PercepMapPlus.ModGlobal.captureImage.Size, [Is].EqualTo(Screen.PrimaryScreen.Bounds.Size))

        shot = Capture(Sub() main.ToolStripMenuItem1.PerformClick(), "x.jpg")
        Assert.That(shot.Item1, [Is].EqualTo(ImageFormat.Jpeg))
        Assert.That(shot.Item2, [Is].EqualTo(client))
    End Sub

    <Test>
    Public Sub CancelSavesNothingAndClosesTheCaptureForm()
        Dim p = Begin(Sub() ProgramHost.Main.btnCapture.PerformClick())
        AnswerFileDialog(Nothing)
        Finish(p)
        For Each folder In {dir, Environment.CurrentDirectory, AppDomain.CurrentDomain.BaseDirectory}
            Assert.That(Directory.GetFiles(folder, "Image*"), [Is].Empty)
        Next
        Assert.That(OnUi(Function() Application.OpenForms.OfType(Of frmCapture)().Any()), [Is].False)
    End Sub

    <Test>
    Public Sub CaptureMapShowsCopiesSavesAndExits()
        OnUi(Sub() Clipboard.Clear())
        Dim p = Begin(Sub() ProgramHost.Main.CaptureMapToolStripMenuItem.PerformClick())
        Dim viewer As FormViewer = WaitForForm(Of FormViewer)()
        Assert.That(OnUi(Function() viewer.PictureBox1.Image.Size), [Is].EqualTo(PercepMapPlus.ModGlobal.rc.Size))

        ' Mono's X11 clipboard keeps a copied image as its source, but cannot hand it back to
        ' Clipboard.GetImage, so the source is read.
        OnUi(Sub() viewer.CopyToolStripMenuItem.PerformClick())
        Dim x11Clipboard As Object = Type.GetType("System.Windows.Forms.XplatUIX11, System.Windows.Forms").GetField("Clipboard", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Assert.That(OnUi(Function() CBool(x11Clipboard.IsSourceImage)), [Is].True)

        ' The format follows the end of the name; any other ending saves a bitmap.
        For Each pair In {Tuple.Create("v.jpg", ImageFormat.Jpeg), Tuple.Create("v.gif", ImageFormat.Gif), Tuple.Create("v.bmp", ImageFormat.Bmp), Tuple.Create("v.png", ImageFormat.Bmp)}
            Dim shot = Capture(Sub() viewer.SaveAsToolStripMenuItem.PerformClick(), pair.Item1)
            Assert.That(shot.Item1, [Is].EqualTo(pair.Item2), pair.Item1)
            Assert.That(shot.Item2, [Is].EqualTo(PercepMapPlus.ModGlobal.rc.Size), pair.Item1)
        Next

        WaitUntil(Function() OnUi(Function() Form.ActiveForm Is viewer))
        OnUi(Sub() viewer.ExitToolStripMenuItem.PerformClick())
        Finish(p)
        Assert.That(OnUi(Function() viewer.Visible), [Is].False)
    End Sub

    <Test>
    Public Sub SnapToImageTakesTheFormatFromTheNamesEnding()
        Dim main As FormMain = ProgramHost.Main
        For Each pair In {Tuple.Create("a.BMP", ImageFormat.Bmp), Tuple.Create("a.gif", ImageFormat.Gif), Tuple.Create("Chart.JPG", ImageFormat.Jpeg), Tuple.Create("a.tif", ImageFormat.Tiff), Tuple.Create("chart.tiff", ImageFormat.Png)}
            Dim shot = Capture(Sub() main.GetSnap(0, FormMain.eSnapMode.ToImage), pair.Item1)
            Assert.That(shot.Item1, [Is].EqualTo(pair.Item2), pair.Item1)
        Next
    End Sub

End Class
