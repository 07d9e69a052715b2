Imports System.IO

<Collection("UI")>
Public Class ModuleTests
    <Fact>
    Public Sub ChoosingAModule_DownloadsUnpacksAndOpensItsLesson()
        ' The zip is gone from Tempdir once its files are in LibDir. Intro's 39 step rows, counted
        ' from row 0, appear as 40 frames.
        Dim Form2 = ChooseModule("Intro")
        RunOnUi(Sub()
                    Assert.False(File.Exists(Path.Combine(Tempdir, "Intro.zip")))
                    Assert.True(File.Exists(Path.Combine(LibDir, "p105.png")))
                    Assert.True(File.Exists(Path.Combine(LibDir, "a130r.gif")))
                    Assert.Equal(39, TotalMstrCnt)
                    Assert.True(Form2.Visible)
                    Assert.Equal("1 / 40", Form2.LblCurrFrame.Text)
                    ' Moving forward leaves Intro on frame 2 with one error, so the Sketcher
                    ' checks below show that both were reset.
                    Form2.BFrameFwd.PerformClick()
                End Sub)
        ' A second module, chosen while Form2 is still open, starts afresh with no errors.
        Form2 = ChooseModule("Sketcher")
        RunOnUi(Sub()
                    ' Sketcher has 55 rows, so it has 56 frames.
                    Assert.Equal("1 / 56", Form2.LblCurrFrame.Text)
                    Assert.Equal("Errors: 0", Form2.LblErrors.Text)
                    Assert.Equal(0, ErrorTotal)
                End Sub)
    End Sub

    <Fact>
    Public Sub PlayingAStep_ShowsItsPictureOrHandsItsVideoToThePlayer()
        Dim Form2 = ChooseModule("Intro")
        RunOnUi(Sub()
                    ' Intro's first step is a picture, shown in PB1.
                    Assert.Equal(Path.Combine(LibDir, "Start.jpg"), CurrPic)
                    Assert.NotNull(Form2.PB1.Image)
                    Assert.True(Form2.PB1.Visible)
                    Assert.Equal("LC anywhere to continue to the next frame", Form2.LblBanner1.Text)

                    ' The next step is a video, so its path goes to Ax1, which replaces PB1 and
                    ' shows the video banner.
                    Form2.BFrameFwd.PerformClick()
                    Assert.Equal(Path.Combine(LibDir, "v01.mp4"), Form2.Ax1.URL)
                    Assert.False(Form2.PB1.Visible)
                    Assert.True(Form2.Ax1.Visible)
                    Assert.True(Form2.GbVidBanner.Visible)
                End Sub)
    End Sub
End Class
