' Clears cached files, loads a tutorial module's step lines into MasterControl, and classifies the
' user's mouse action. ReadClockingFile picks a clock list by module name and feeds each line to
' StuffMasterControl, which fills one MasterControl column per step and advances the shared
' counters. FigureItOut reads the expected gesture from row 3 for the current and previous step
' and combines it with the mouse flags in Functions. It then leaves a gesture code in
' FinalMouseButton and MMouseBtn.
Imports System.IO

Module Misc
    Public Sub MakeDir(InPut As String)

        If Not Directory.Exists(InPut) Then


            Directory.CreateDirectory(InPut)

        End If

    End Sub
    ''' <summary>
    ''' Removes each subfolder of Tempdir after emptying it. Directory.Delete is not recursive, so
    ''' it throws if a subfolder still holds a folder or a file that could not be deleted.
    ''' </summary>
    Public Sub ClearCache()

        ' Only the subfolders and the three named text files are removed; other files lying
        ' directly in Tempdir remain.
        Dim MyDirs() As String = Directory.GetDirectories(Tempdir)
        Dim MyDir As String

        For Each MyDir In MyDirs
            DeleteFilesInDirectory(MyDir)
            Directory.Delete(MyDir)
        Next

        ' Delete ClassInfo.txt file
        File.Delete(CurrClassInfoLocTxt)

        ' Delete PicVid.txt file
        File.Delete(PicVidLocTxt)

        ' Delete ModuleCSV.txt file
        If File.Exists(ModuleCSVLocTxt) Then
            File.Delete(ModuleCSVLocTxt)

        Else
            MsgBox("Error: 213")
        End If


    End Sub
    Public Sub DeleteFilesInDirectory(InPut As String)
        'Delete all files in Directory

        Dim MyFiles() As String = Directory.GetFiles(InPut)
        Dim MyFile As String

        ' Subfolders are untouched. A failed delete is reported and the loop moves on to the next
        ' file.
        For Each MyFile In MyFiles
            Try
                File.Delete(MyFile)
            Catch ex As Exception
                MsgBox("Unable to delete " & MyFile)
            End Try

        Next

    End Sub
    Public Sub StuffMasterControl(InPut As String)
        ' The line needs at least 11 comma-separated fields, or reading temp1(10) throws. Field 0
        ' is replaced by the running count, and any field past 10 is ignored.
        temp1 = Split(InPut, ",")

        MasterControl(0, MasterControlCnt) = MasterControlCnt.ToString
        MasterControl(1, MasterControlCnt) = temp1(1)
        MasterControl(2, MasterControlCnt) = temp1(2)
        MasterControl(3, MasterControlCnt) = temp1(3)
        MasterControl(4, MasterControlCnt) = temp1(4)
        MasterControl(5, MasterControlCnt) = temp1(5)
        MasterControl(6, MasterControlCnt) = temp1(6)
        MasterControl(7, MasterControlCnt) = temp1(7)
        MasterControl(8, MasterControlCnt) = temp1(8)
        MasterControl(9, MasterControlCnt) = temp1(9)
        MasterControl(10, MasterControlCnt) = temp1(10)

        ' The End Simulation row is written but the counter is not advanced, so it sits just past
        ' the last counted step and is overwritten if another line follows. For the 40 Intro
        ' lines, columns 0 to 39 are filled and all three counters end at 39.
        If MasterControl(2, MasterControlCnt) <> "End Simulation.jpg" Then
            MasterControlCnt = MasterControlCnt + 1
            CurrMasterControlCnt = MasterControlCnt
            TotalMstrCnt = MasterControlCnt
        End If

    End Sub
    Public Sub ReadClockingFile(Input As String)
        Form1.ListBox1.Items.Clear()

        ' Only this counter is reset, so columns from an earlier module stay in MasterControl. An
        ' unknown module name leaves TotalMstrCnt and CurrMasterControlCnt at their previous
        ' values.
        MasterControlCnt = 0

        Form1.ListBox1.Items.Add(Input)


        If Input = "Intro" Then
            For J As Integer = 0 To IntroClockCnt - 1
                StuffMasterControl(IntroClock(J))
                Form1.ListBox1.Items.Add(IntroClock(J))

            Next
        End If

        If Input = "Assembly Design" Then
            For J As Integer = 0 To AssemblyClockCnt - 1
                StuffMasterControl(AssemblyClock(J))
                Form1.ListBox1.Items.Add(AssemblyClock(J))

            Next
        End If

        If Input = "Sketcher" Then
            For J As Integer = 0 To SketchClockCnt - 1
                StuffMasterControl(SketchClock(J))
                Form1.ListBox1.Items.Add(SketchClock(J))

            Next
        End If
        If Input = "Part Design" Then
            For J As Integer = 0 To PdesignClockCnt - 1
                StuffMasterControl(PDesignClock(J))
                Form1.ListBox1.Items.Add(PDesignClock(J))

            Next
        End If

    End Sub
    Public Sub FigureItOut()

        FinalMouseButton = "Error"

        Try
            ' Step 0 has no previous step.
            LastClockMouse = If(CurrMasterControlCnt > 0, MasterControl(3, CurrMasterControlCnt - 1), Nothing)
            ' If CurrMasterControlCnt is past column 199, the exception is swallowed and
            ' CurrClockMouse keeps its previous value.
            CurrClockMouse = MasterControl(3, CurrMasterControlCnt)

        Catch ex As Exception

        End Try

        ' Two consecutive expected left clicks clear both same-location flags, so the LC test
        ' below can match whatever their earlier values were.
        If LastClockMouse = "LC" And CurrClockMouse = "LC" Then
            SameMouseLocDown = False
            SameMouseLocUp = False

        End If


        ' The checks below are independent, not ElseIf, so a later match overrides an earlier one,
        ' in the order LC, SLIDE, RC, DC, ROTATE, ZOOM, PAN, CENTER. For example, a left press and
        ' release with LMR_Mouse_Up set and MouseDeltaRad 25 first sets LC (when both flags are
        ' False) and then SLIDE.
        If CurrMouseDown = "LEFT" Then
            If CurrMouseUp = "LEFT" Then
                ' min movement
                If Not SameMouseLocDown Then
                    If Not SameMouseLocUp Then
                        FinalMouseButton = "LC"
                    End If
                End If
            End If

        End If

        If CurrMouseDown = "LEFT" Then
            If CurrMouseUp = "LEFT" Then
                ' slide
                If LMR_Mouse_Up Then
                    If MouseDeltaRad > 10 Then
                        FinalMouseButton = "SLIDE"

                    End If

                End If

            End If

        End If

        If CurrMouseDown = "RIGHT" Then
            If CurrMouseUp = "RIGHT" Then
                If LMR_Mouse_Up Then
                    FinalMouseButton = "RC"

                End If

            End If

        End If

        ' DC overrides LC or SLIDE when the previous press was also left, LeftDeltaRad is under 10
        ' and more than one click was counted.
        If CurrMouseDown = "LEFT" Then
            If LastMouseDown = "LEFT" Then
                If LeftDeltaRad < 10 Then
                    If NumClicks > 1 Then
                        FinalMouseButton = "DC"
                    End If
                End If
            End If
        End If

        ' Rotate
        If LastMouseDown = "MID" Then
            If LastMouseUp = "MID" Or LastMouseUp = "RIGHT" Then
                If SameMouseLocUp Then
                    If SameMouseLocDown Then
                        FinalMouseButton = "ROTATE"
                    End If
                End If
            End If
        End If

        ' Zoom
        If LastMouseDown = "MID" Then
            If LastMouseUp = "RIGHT" Then
                If CurrMouseUp = "MID" Then
                    If CurrMouseDown = "RIGHT" Then
                        If Not SameMouseLocUp Then
                            If SameMouseLocDown Then
                                If LMR_Mouse_Up Then
                                    FinalMouseButton = "ZOOM"

                                End If
                            End If
                        End If
                    End If
                End If
            End If


        End If

        ' PAN
        If CurrMouseDown = "MID" Then
            If CurrMouseUp = "MID" Then
                If Not SameMouseLocUp Then
                    If LMR_Mouse_Up Then
                        ' A MouseDeltaRad of exactly 10 matches neither PAN nor CENTER, so such a
                        ' middle press and release keeps the earlier result.
                        If MouseDeltaRad > 10 Then
                            FinalMouseButton = "PAN"
                        End If
                    End If
                End If
            End If
        End If

        ' CENTER
        If CurrMouseDown = "MID" Then
            If CurrMouseUp = "MID" Then
                If Not SameMouseLocUp Then
                    If Not SameMouseLocDown Then
                        If LMR_Mouse_Up Then
                            If MouseDeltaRad < 10 Then
                                FinalMouseButton = "CENTER"
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' When no pattern matched, the result copied here is still Error.
        MMouseBtn = FinalMouseButton

    End Sub

End Module
