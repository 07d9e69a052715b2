Imports System.IO

''' <summary>
''' xUnit runs tests in one collection one at a time, so these tests never share the UI thread or
''' the program's globals at once.
''' </summary>
<Collection("UI")>
Public Class ClearCacheTests
    <Fact>
    Public Sub ClearCache_RemovesTheLessonAndTheProgramsFiles_ThenAModuleLoadsAgain()
        Dim Form2 = ChooseModule("Sketcher")
        RunOnUi(Sub()
                    Assert.Equal("Sketcher", File.ReadAllText(Path.Combine(Tempdir, "ModuleCSV.txt")).Trim())
                    Assert.Equal(LibDir, File.ReadAllText(Path.Combine(Tempdir, "PicVid.txt")).Trim())
                End Sub)
        ' The first clear shows no message box and leaves no folder under Tempdir and none of the
        ' three state files.
        Assert.Empty(CloseMessages(Sub() MyProject.Forms.Form1.ClearCacheToolStripMenuItem.PerformClick()))
        Assert.Empty(Directory.GetDirectories(Tempdir))
        For Each Name In {"PicVid.txt", "ClassInfo.txt", "ModuleCSV.txt"}
            Assert.False(File.Exists(Path.Combine(Tempdir, Name)))
        Next

        ' Clearing again with nothing left to remove ends in exactly one message box.
        Assert.Equal({"Error: 213"}, CloseMessages(Sub() MyProject.Forms.Form1.ClearCacheToolStripMenuItem.PerformClick()))

        ' After a clear, choosing a module downloads and unpacks it again, and its lesson opens on
        ' its first picture.
        Form2 = ChooseModule("Intro")
        RunOnUi(Sub()
                    Assert.True(File.Exists(Path.Combine(LibDir, "Start.jpg")))
                    Assert.Equal("1 / 40", Form2.LblCurrFrame.Text)
                    Assert.NotNull(Form2.PB1.Image)
                End Sub)
    End Sub
End Class
