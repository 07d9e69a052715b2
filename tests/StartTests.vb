''' <summary>
''' Shows Form1, then reads each module's step list and checks its row count, its closing End
''' Simulation picture and the list shown in ListBox1.
''' </summary>
<Collection("UI")>
Public Class StartTests
    <Fact>
    Public Sub Start_LoadsTheStepListsThatEachModuleReads()
        ShowForm1()
        RunOnUi(Sub()
                    Dim Form1 = MyProject.Forms.Form1
                    Assert.True(IO.Directory.Exists(Tempdir))
                    For Each Expected In {("Intro", 39), ("Sketcher", 55), ("Part Design", 119)}
                        ReadClockingFile(Expected.Item1)
                        Assert.Equal(Expected.Item2, TotalMstrCnt)
                        Assert.Equal("End Simulation.jpg", MasterControl(2, TotalMstrCnt))
                        ' For example, Intro's 39 rows fill 41 list items, and the first item is
                        ' the module name.
                        Assert.Equal(Expected.Item2 + 2, Form1.ListBox1.Items.Count)
                        Assert.Equal(Expected.Item1, Form1.ListBox1.Items(0))
                    Next
                End Sub)
    End Sub
End Class
