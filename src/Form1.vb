''' <summary>
''' The main window: makes the program's folder, loads the step lists and offers the modules.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Creates Tempdir first, because the three state-file paths built next sit inside it. Then the
    ''' step list of each of the three modules is loaded once; StartTests checks these lists through
    ''' ReadClockingFile.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MakeDir(Tempdir)
        PicVidLocTxt = IO.Path.Combine(Tempdir, "PicVid.txt")
        CurrClassInfoLocTxt = IO.Path.Combine(Tempdir, "ClassInfo.txt")
        ModuleCSVLocTxt = IO.Path.Combine(Tempdir, "ModuleCSV.txt")
        LoadIntroClock()
        LoadSketchClock()
        LoadPDesignClock()
    End Sub

    ''' <summary>
    ''' One handler serves all three module buttons, and the button's text is the module name. For
    ''' example, Intro fetches Intro.zip, and the zip is unpacked into LibDir only when OK2go is
    ''' set.
    ''' </summary>
    Private Sub Module_Click(sender As Object, e As EventArgs) Handles BtnIntro.Click, BtnSketcher.Click, BtnPartDesign.Click
        CurrModule = sender.Text
        GetZipFile(FtpDlDir, CurrModule & ".zip")
        If OK2go Then
            MakeDir(LibDir)
            UnZipItGood(LibDir, IO.Path.Combine(Tempdir, CurrModule & ".zip"), True)
            PicVidDir = LibDir
            ReadClockingFile(CurrModule)
            ReadWriteLine(PicVidLocTxt, PicVidDir, "W")
            ReadWriteLine(ModuleCSVLocTxt, CurrModule, "W")
            ErrorTotal = 0
            ' Closing first replaces a Form2 still open from another module, so the new lesson
            ' starts on frame 1 with no errors, as ModuleTests checks.
            Form2.Close()
            Form2.Show()
        End If
    End Sub

    Private Sub ClearCacheToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearCacheToolStripMenuItem.Click
        ClearCache()
    End Sub
End Class
