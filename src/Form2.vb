''' <summary>
''' Plays a training module frame by frame: each frame is one column of the shared MasterControl
''' table, giving the picture or video to show, the mouse action expected, where it must happen, and
''' any text to type or key to hold. StartSim loads the column at CurrMasterControlCnt and sets the
''' pick window, demo mouse pictures, banners and media to match. The PB1 press and release handlers
''' check the user's action through AllOK and call StartSim again after advancing the shared
''' counter. ErrorShow and forward skips add to ErrorTotal, and BtnReceive turns that count into a
''' percentage score.
''' </summary>
Public Class Form2
    Dim MstrFrame As String = Nothing
    Dim MstrType As String = Nothing
    Dim MstrName As String = Nothing
    Dim MstrArea As String = Nothing
    Dim MstrGif As String = Nothing
    Dim MstrXpos As String = Nothing
    Dim MstrYpos As String = Nothing
    Dim MstrXposInt As Integer = Nothing
    Dim MstrYposInt As Integer = Nothing
    Dim MstrMseBtn As String = Nothing
    Dim MstrText As String = Nothing
    Dim MstrBanner As String = Nothing
    Dim MstrShift As String = Nothing
    ''' <summary>
    ''' Default left edge of the demo mouse pictures. StartSim moves them to x 10 when the target
    ''' lies right of 900.
    ''' </summary>
    Dim MousePicX As Integer = 952
    Dim MousePicY As Integer = 80
    Dim SkipDc As Boolean = False
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Extra width added to the form for the right column of logo, frame controls and buttons.
        Dim RenrazoRightWin As Integer = 125 'the right window width
        Dim RightColumnX As Integer = (MediaWidth + 4)
        Dim Gap As Integer = 3
        ScreenHgt = Screen.PrimaryScreen.Bounds.Height
        ' Screens shorter than 828 pixels get a fixed media height of 735, and every size and
        ' position below is derived from it.
        If ScreenHgt < 828 Then
            MediaHeight = 735
        End If

        PbCorner1.Visible = False
        PbCorner2.Visible = False
        PbCorner3.Visible = False
        PbCorner4.Visible = False

        GbError.Visible = False
        GbError.Width = MediaWidth
        GbError.Height = 33
        GbVidBanner.Visible = False

        MasterControlCnt = 0

        ' Form width covers the media, a border on each side, 20 pixels of slack and the right
        ' column. For example, a MediaWidth of 1000 and a BorderPx of 5 give 1155 plus the right
        ' window.
        Me.Width = MediaWidth + (BorderPx * 2) + 20 + RenrazoRightWin
        Me.Height = MediaHeight + TopBannerHeight + (BorderPx * 2) + 8 + 32
        PB1.Visible = True
        PB1.Width = MediaWidth
        PB1.Height = MediaHeight
        PB1.Location = New Point(BorderPx, TopBannerHeight + BorderPx)

        Ax1.Visible = False
        Ax1.Location = New Point(BorderPx, TopBannerHeight)
        Ax1.Width = MediaWidth
        Ax1.Height = MediaHeight

        ' The right column stacks the logo, frame controls, Start and Receive downward. Each
        ' item's top is the sum of the heights above it plus one more Gap per item.
        LogoPic.Location = New Point(MediaWidth + Gap, 2)

        LblBanner1.Location = New Point(MediaWidth / 6, TopBannerHeight + 11)
        LblBanner2.Location = New Point(MediaWidth / 6, MediaHeight + TopBannerHeight - 18)

        GbError.Location = New Point(0, 0)
        GbVidBanner.Location = New Point(25, 200)

        GbFrameControl.Location = New Point(RightColumnX, LogoPic.Height + (Gap * 2))
        BtnStart.Location = New Point(RightColumnX, LogoPic.Height + GbFrameControl.Height + (Gap * 3))
        BtnReceive.Location = New Point(RightColumnX, (LogoPic.Height + GbFrameControl.Height + BtnStart.Height + (Gap * 4)))

        ' The controls must be laid out before StartSim runs, because StartSim only moves and
        ' toggles them.
        LocateDemMice(MousePicX)
        PbGif.Location = New Point(10, MediaHeight + TopBannerHeight - 199 - 20)

        PbGif.Visible = True
        HideMice()

        CurrMasterControlCnt = 0
        ' The counter is zero-based while the label is one-based. TotalMstrCnt holds the last
        ' index, so a module with indexes 0 to 19 shows "1 / 20".
        LblCurrFrame.Text = (CurrMasterControlCnt + 1) & " / " & (TotalMstrCnt + 1)
        StartSim()
    End Sub

    Private Sub StartSim()
        ' MasterControl is indexed by field and then frame. Rows 0 to 10 hold one frame's frame
        ' id, type, file name, mouse action, pick area, X, Y, expected text, banner, held key and
        ' animation file.
        MstrFrame = MasterControl(0, CurrMasterControlCnt)
        MstrType = MasterControl(1, CurrMasterControlCnt)
        MstrName = MasterControl(2, CurrMasterControlCnt)
        MstrMseBtn = MasterControl(3, CurrMasterControlCnt)
        MstrArea = MasterControl(4, CurrMasterControlCnt)
        MstrXpos = MasterControl(5, CurrMasterControlCnt)
        MstrYpos = MasterControl(6, CurrMasterControlCnt)
        MstrText = MasterControl(7, CurrMasterControlCnt)
        MstrBanner = MasterControl(8, CurrMasterControlCnt)
        MstrShift = MasterControl(9, CurrMasterControlCnt)
        MstrGif = MasterControl(10, CurrMasterControlCnt)

        ' The implicit String to Integer conversion rounds a decimal such as "12.6" to 13 and
        ' throws InvalidCastException on non-numeric text.
        MstrXposInt = MstrXpos
        MstrYposInt = MstrYpos

        If CbPickWindow.Checked Then
            PbCorner1.Visible = True
            PbCorner2.Visible = True
            PbCorner3.Visible = True
            PbCorner4.Visible = True
        Else
            PbCorner1.Visible = False
            PbCorner2.Visible = False
            PbCorner3.Visible = False
            PbCorner4.Visible = False
        End If


        ' On 768-pixel screens the target Y is scaled down. Integer assignment rounds, so a Y of
        ' 500 becomes 462.
        If ScreenHgt = 768 Then
            MstrYposInt = MstrYposInt * 0.924
        End If

        ' SetPickWin reads MstrXposInt and MstrYposInt, so it must run after the rounding above.
        SetPickWin(MstrArea)

        If MstrXposInt > 900 Then
            LocateDemMice(10)
        Else
            LocateDemMice(MousePicX)
        End If

        ' The frame is recognised as the last one by its file name, and only that frame reveals
        ' the Receive button.
        If MasterControl(2, CurrMasterControlCnt) = "End Simulation.jpg" Then
            LblBanner1.Visible = False
            LblBanner2.Visible = False
            BtnReceive.Visible = True
        Else
            LblBanner1.Visible = True
            LblBanner2.Visible = True
        End If

        LblBanner1.Text = MstrBanner
        LblBanner2.Text = MstrBanner

        If MstrType = "Pic" Then
            CurrPic = IO.Path.Combine(PicVidDir, MstrName)
            ' Image.FromFile throws FileNotFoundException when the file is missing. The previous
            ' picture is disposed, which releases its file.
            Dim OldPic As Image = PB1.Image
            PB1.Image = Image.FromFile(CurrPic)
            OldPic?.Dispose()
            PB1.SizeMode = PictureBoxSizeMode.StretchImage
            PB1.Visible = True
            Ax1.Enabled = False
            Ax1.Visible = False
            ' The volume is set to 0 on picture frames and back to 100 on video frames, so
            ' leftover audio stays silent.
            Ax1.settings.volume = 0
            Me.Height = MediaHeight + TopBannerHeight + (BorderPx * 2) + 8 + 32
            GbVidBanner.Visible = False
        Else
            CurrVid = IO.Path.Combine(PicVidDir, MstrName)
            Ax1.URL = CurrVid
            PB1.Visible = False
            Ax1.Enabled = True
            Ax1.Visible = True
            ' Video frames make the player 65 pixels taller than the media and the form 60 pixels
            ' taller, except on 768-pixel screens, which keep the picture-frame sizes.
            Ax1.Height = MediaHeight + 65
            Me.Height = MediaHeight + TopBannerHeight + (BorderPx * 2) + 8 + 32 + 60
            If ScreenHgt = 768 Then
                Ax1.Height = MediaHeight
                Me.Height = MediaHeight + TopBannerHeight + (BorderPx * 2) + 8 + 32
            End If
            Ax1.settings.volume = 100
            GbVidBanner.Visible = True
        End If

        ' LastCommand still holds the previous frame's area at this point. A textbox left open by
        ' a Word frame is cleared once the frame after an OK frame loads, and then LastCommand is
        ' updated to the current area.
        If LastCommand = "OK" Then
            TextBox1.Visible = False
            TextBox1.Text = ""
        End If

        LastCommand = MstrArea
        ' Resetting NumClicks here lets ErrorShow tell the first press of a frame from later ones.
        NumClicks = 0
        ShowCurrMouseClick(MstrMseBtn)

        ' ShowCurrMouseClick has already shown the gesture box. Unchecking animation hides the
        ' five gesture boxes and the GIF, but the mouse pictures stay visible.
        If CbAnimate.Checked Then
            Select Case MstrMseBtn
                Case "CENTER"
                    GbCenter.Visible = True
                Case "ZOOM"
                    GbZoom.Visible = True
                Case "PAN"
                    GbPan.Visible = True
                Case "ROTATE"
                    GbRotate.Visible = True
                Case "SLIDE"
                    GbSlide.Visible = True
            End Select

            If MstrGif <> "" Then
                Dim OldGif As Image = PbGif.Image
                PbGif.Image = Image.FromFile(IO.Path.Combine(PicVidDir, MstrGif))
                OldGif?.Dispose()
                PbGif.Visible = True
            Else
                PbGif.Visible = False
            End If
        Else
            PbGif.Visible = False
            GbZoom.Visible = False
            GbPan.Visible = False
            GbRotate.Visible = False
            GbCenter.Visible = False
            GbSlide.Visible = False
            LblBanner2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Hides all eight mouse pictures and all five gesture boxes. ShowCurrMouseClick calls it so
    ''' that only one picture, or one picture and box pair, is visible at a time.
    ''' </summary>
    Private Sub HideMice()
        PbLC.Visible = False
        PbLH.Visible = False
        PbRC.Visible = False
        PbMC.Visible = False
        PbMH.Visible = False
        PbMHRC.Visible = False
        PbMHRH.Visible = False
        PbDC.Visible = False

        GbZoom.Visible = False
        GbPan.Visible = False
        GbRotate.Visible = False
        GbCenter.Visible = False
        GbSlide.Visible = False
    End Sub

    ''' <summary>
    ''' Codes other than those listed, and an empty code, leave everything hidden. SLIDE shows only
    ''' its gesture box and no mouse picture.
    ''' </summary>
    Private Sub ShowCurrMouseClick(ByVal InPut As String)
        'show the current mouse image
        HideMice()
        Select Case InPut
            Case "LC"
                PbLC.Visible = True
            Case "LH"
                PbLH.Visible = True
            Case "RC"
                PbRC.Visible = True
            Case "MC"
                PbMC.Visible = True
            Case "DC"
                PbDC.Visible = True

            Case "ZOOM"
                GbZoom.Visible = True
                PbMHRC.Visible = True
            Case "PAN"
                PbMH.Visible = True
                GbPan.Visible = True
            Case "ROTATE"
                PbMHRH.Visible = True
                GbRotate.Visible = True
            Case "CENTER"
                PbMC.Visible = True
                GbCenter.Visible = True
            Case "SLIDE"
                GbSlide.Visible = True
        End Select
    End Sub


    ''' <summary>
    ''' The gesture boxes sit 85 pixels below the mouse pictures and shift 35 pixels left when Xpos
    ''' is over 900. The pictures never shift, so Xpos 952 puts the pictures at x 952 and the boxes
    ''' at x 917.
    ''' </summary>
    Private Sub LocateDemMice(ByVal Xpos As Integer) 'move current demo mouse
        Dim FixX As Integer = Xpos
        If Xpos > 900 Then
            FixX = FixX - 35
        End If

        PbLC.Location = New Point(Xpos, MousePicY)
        PbLH.Location = New Point(Xpos, MousePicY)
        PbRC.Location = New Point(Xpos, MousePicY)
        PbMC.Location = New Point(Xpos, MousePicY)
        PbDC.Location = New Point(Xpos, MousePicY)
        PbMH.Location = New Point(Xpos, MousePicY)
        PbMHRC.Location = New Point(Xpos, MousePicY)
        PbMHRH.Location = New Point(Xpos, MousePicY)
        GbZoom.Location = New Point(FixX, MousePicY + 85)
        GbPan.Location = New Point(FixX, MousePicY + 85)
        GbRotate.Location = New Point(FixX, MousePicY + 85)
        GbCenter.Location = New Point(FixX, MousePicY + 85)
        GbSlide.Location = New Point(FixX, MousePicY + 85)
    End Sub

    ''' <summary>
    ''' Builds the click window around the frame target in PB1 coordinates. For example, "Mouse" at
    ''' (300, 200) accepts X 280 to 320 and Y 180 to 220, and "Word" reaches 200 pixels right to
    ''' cover typed text. An unrecognised area keeps the previous window.
    ''' </summary>
    Private Sub SetPickWin(ByVal InPut As String)
        'set the current pick window

        Select Case InPut
            Case "Mouse"
                PkWinXmin = MstrXposInt - 20
                PkWinXmax = MstrXposInt + 20
                PkWinYmin = MstrYposInt - 20
                PkWinYmax = MstrYposInt + 20
            Case "Command"
                PkWinXmin = MstrXposInt - 12
                PkWinXmax = MstrXposInt + 12
                PkWinYmin = MstrYposInt - 12
                PkWinYmax = MstrYposInt + 12
            Case "OK"
                PkWinXmin = MstrXposInt - 33
                PkWinXmax = MstrXposInt + 33
                PkWinYmin = MstrYposInt - 10
                PkWinYmax = MstrYposInt + 10
            Case "Word"
                PkWinXmin = MstrXposInt - 5
                PkWinXmax = MstrXposInt + 200
                PkWinYmin = MstrYposInt - 5
                PkWinYmax = MstrYposInt + 30
            Case "Page"
                PkWinXmin = MstrXposInt - 950
                PkWinXmax = MstrXposInt + 950
                PkWinYmin = MstrYposInt - 970
                PkWinYmax = MstrYposInt + 970
        End Select

        ' The corners are offset by the same BorderPx and TopBannerHeight used to place PB1, which
        ' turns PB1 coordinates into form coordinates.
        PbCorner1.Location = New Point(PkWinXmin + BorderPx, PkWinYmax + TopBannerHeight + BorderPx)
        PbCorner2.Location = New Point(PkWinXmax + BorderPx, PkWinYmax + TopBannerHeight + BorderPx)
        PbCorner3.Location = New Point(PkWinXmin + BorderPx, PkWinYmin + TopBannerHeight + BorderPx)
        PbCorner4.Location = New Point(PkWinXmax + BorderPx, PkWinYmin + TopBannerHeight + BorderPx)
    End Sub


    Private Sub Form2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Scale is appended, while translate and rotate are prepended, so a point is rotated
        ' first, then shifted, then doubled. Text origin (x, y) lands at (1130 - 2y, 2x), so the
        ' label text runs down the form at double size.
        e.Graphics.ScaleTransform(2.0F, 2.0F, Drawing2D.MatrixOrder.Append)
        e.Graphics.TranslateTransform(565.0F, 0.0F)
        e.Graphics.RotateTransform(90)

        e.Graphics.DrawString(LblMod.Text, Font, Brushes.Green, New Point(0, 0))

    End Sub

    ''' <summary>
    ''' Checking the box shows all five gesture boxes at once. They are narrowed back to the current
    ''' one only when StartSim calls ShowCurrMouseClick on the next frame.
    ''' </summary>
    Private Sub CbAnimate_CheckedChanged(sender As Object, e As EventArgs) Handles CbAnimate.CheckedChanged
        If CbAnimate.Checked Then
            PbGif.Visible = True
            GbZoom.Visible = True
            GbPan.Visible = True
            GbRotate.Visible = True
            GbCenter.Visible = True
            GbSlide.Visible = True
        Else
            PbGif.Visible = False
            GbZoom.Visible = False
            GbPan.Visible = False
            GbRotate.Visible = False
            GbCenter.Visible = False
            GbSlide.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Restarts from the first frame and clears the error count.
    ''' </summary>
    Private Sub BtbPlayModule_Click(sender As Object, e As EventArgs) Handles BtbPlayModule.Click
        CurrMasterControlCnt = 0
        LblCurrFrame.Text = (CurrMasterControlCnt + 1) & " / " & (TotalMstrCnt + 1)
        ErrorTotal = 0
        LblErrors.Text = "Errors: " & ErrorTotal
        StartSim()
    End Sub

    Private Sub BtnFrameRev_Click(sender As Object, e As EventArgs) Handles BtnFrameRev.Click
        If CurrMasterControlCnt > 0 Then
            CurrMasterControlCnt = CurrMasterControlCnt - 1
            LblCurrFrame.Text = (CurrMasterControlCnt + 1) & " / " & TotalMstrCnt + 1
            StartSim()
        Else
            MsgBox("At start of Module")
        End If
    End Sub
    ''' <summary>
    ''' Skipping forward counts one error per frame, which lowers the final score. Stepping back
    ''' does not change the count.
    ''' </summary>
    Private Sub BFrameFwd_Click(sender As Object, e As EventArgs) Handles BFrameFwd.Click
        If CurrMasterControlCnt < TotalMstrCnt Then
            CurrMasterControlCnt = CurrMasterControlCnt + 1
            LblCurrFrame.Text = (CurrMasterControlCnt + 1) & " / " & (TotalMstrCnt + 1)
            ErrorTotal = ErrorTotal + 1
            LblErrors.Text = "Errors: " & ErrorTotal
            StartSim()
        Else
            MsgBox("At end of Module")
        End If
    End Sub

    ''' <summary>
    ''' Jumps straight to index 2, shown as frame 3, and stops any playing video before loading it.
    ''' </summary>
    Private Sub BtnStart_Click(sender As Object, e As EventArgs) Handles BtnStart.Click
        CurrMasterControlCnt = 2
        Ax1.Ctlcontrols.stop()
        LblCurrFrame.Text = (CurrMasterControlCnt + 1) & " / " & (TotalMstrCnt + 1)
        StartSim()
    End Sub

    ''' <summary>
    ''' Every press counts toward NumClicks and shifts the press history. After the button checks,
    ''' CurrMouseDown names the last button matched.
    ''' </summary>
    Private Sub PB1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PB1.MouseDown
        SameMouseLocDown = True
        LMR_Mouse_Up = False
        Dim GoodMove As Boolean = True
        CntlKey = False
        ShiftKey = False
        NumClicks = NumClicks + 1
        SecondMouseDown = LastMouseDown
        LastMouseDown = CurrMouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then
            MousePos(e.Location.ToString)
            CurrMouseDown = "LEFT"
        End If
        If e.Button = Windows.Forms.MouseButtons.Middle Then
            MousePos(e.Location.ToString)
            CurrMouseDown = "MID"
        End If
        ' Under Mono, a press or release while the middle button is held reports both buttons.
        If e.Button.HasFlag(Windows.Forms.MouseButtons.Right) Then
            MousePos(e.Location.ToString)
            CurrMouseDown = "RIGHT"
        End If
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            CntlKey = True
        End If
        If My.Computer.Keyboard.ShiftKeyDown = True Then
            ShiftKey = True
        End If

        ' MouseX and MouseY are read only after MousePos has been given the press location.
        MouseXdown = MouseX
        MouseYdown = MouseY

        ' The press counts as the same spot only if it falls within 20 pixels of the previous
        ' press, whose window is still stored. For example, a previous press at (100, 100) and a
        ' new one at (115, 130) fail on Y.
        If MouseXdown < PkWinXminDown Or MouseXdown > PkWinXmaxDown Then
            SameMouseLocDown = False
        End If

        If MouseYdown < PkWinYminDown Or MouseYdown > PkWinYmaxDown Then
            SameMouseLocDown = False
        End If

        PkWinXminDown = MouseXdown - 20
        PkWinXmaxDown = MouseXdown + 20
        PkWinYminDown = MouseYdown - 20
        PkWinYmaxDown = MouseYdown + 20

        ' MouseDeltaRad is the distance from the position recorded at the end of the last press or
        ' release. LeftDeltaRad is the distance from the last press.
        MouseDeltaRad = Math.Sqrt(Math.Pow(OldMouseX - MouseX, 2) + Math.Pow(OldMouseY - MouseY, 2))
        LeftDeltaRad = Math.Sqrt(Math.Pow(OldLeftMouseXdown - MouseX, 2) + Math.Pow(OldLeftMouseYdown - MouseY, 2))

        ' FigureItOut runs before the old positions are overwritten, and AllOK later reads
        ' FinalMouseButton.
        FigureItOut()

        OldMouseX = MouseX
        OldMouseY = MouseY
        OldLeftMouseXdown = MouseX
        OldLeftMouseYdown = MouseY

        ' On Word frames each press places the textbox at the target, in form coordinates, and
        ' gives it focus for typing.
        If MstrArea = "Word" Then
            TextBox1.Focus()
            TextBox1.Select()
            TextBox1.Visible = True
            TextBox1.Location = New Point(MstrXposInt + BorderPx, MstrYposInt + TopBannerHeight + BorderPx)
        End If

        TextBoxVal = TextBox1.Text

        ' The typed text is compared case-insensitively, so "abc" matches "ABC". On a mismatch the
        ' expected text is filled in and the frame is not advanced. Zeroing the last press point
        ' makes the next LeftDeltaRad a distance from the origin.
        If MstrText <> "" Then
            If TextBoxVal.ToUpper <> MstrText.ToUpper Then
                MsgBox("Wrong input In the textbox, We've entered " & MstrText & " for you. Click the OK button now")
                TextBox1.Text = MstrText
                GoodMove = False
                TextBox1.Visible = False
                OldLeftMouseXdown = 0
                OldLeftMouseYdown = 0
            Else
                TextBox1.Text = ""
            End If
        End If

        If GoodMove Then
            ' Passing False keeps the error banner hidden on a press.
            If AllOK(False) Then
                CurrMasterControlCnt = CurrMasterControlCnt + 1
                LblCurrFrame.Text = (CurrMasterControlCnt + 1) & " / " & (TotalMstrCnt + 1)
                StartSim()
                ErrorHide()
                ' The flag tells the matching release to do nothing, so that release is not
                ' checked against the frame that has just loaded.
                MouseDownSatisfy = True
            End If
            LastMouseButton = CurrMouseButton
        End If

    End Sub

    ''' <summary>
    ''' Only a release (MUP True) shows the error banner. The key-hold message boxes appear on both
    ''' press and release.
    ''' </summary>
    Private Function AllOK(ByVal MUP As Boolean) As Boolean
        Dim GoodLoc As Boolean = True
        Dim GoodMove As Boolean = True
        ' The window bounds are inclusive, so a point exactly on PkWinXmin still passes.
        If MouseX < PkWinXmin Or MouseX > PkWinXmax Then
            GoodLoc = False
        End If
        If MouseY < PkWinYmin Or MouseY > PkWinYmax Then
            GoodLoc = False
        End If

        If GoodLoc = False Then
            If MUP = True Then
                ' A right click on a ZOOM frame outside the window shows no banner, but the move
                ' still fails.
                If MstrMseBtn = "ZOOM" And FinalMouseButton = "RC" Then
                    'pass on the bad location
                Else
                    ErrorShow("Bad mouse pic location!")
                End If
            End If

            GoodMove = False
        End If
        If FinalMouseButton <> MstrMseBtn Then
            If MUP = True Then
                ' For ZOOM and ROTATE frames, a right click gets no banner even though the button
                ' did not match. Gesture frames show the DescribeMouse text, and other frames name
                ' the expected code.
                If MstrMseBtn = "PAN" Or MstrMseBtn = "CENTER" Or MstrMseBtn = "SLIDE" Or MstrMseBtn = "ZOOM" Or MstrMseBtn = "ROTATE" Then
                    If MstrMseBtn = "PAN" Or MstrMseBtn = "CENTER" Or MstrMseBtn = "SLIDE" Then
                        ErrorShow(DescribeMouse(MstrMseBtn))
                    End If
                    If MstrMseBtn = "ZOOM" Or MstrMseBtn = "ROTATE" Then
                        If FinalMouseButton <> "RC" Then
                            ErrorShow(DescribeMouse(MstrMseBtn))
                        End If
                    End If
                Else
                    ErrorShow("You need to do a " & MstrMseBtn & " with your mouse!")
                End If
            End If
            LblMouse.Text = MstrMseBtn & " " & FinalMouseButton

            GoodMove = False
        End If

        ' After one failed key check, MstrShift becomes "None", so later presses and releases on
        ' the same frame no longer require the key. StartSim reloads the value when a frame loads.
        If MstrShift.ToUpper = ("CNTL") Then
            If CntlKey = False Then
                GoodMove = False
                MsgBox("You forgot to Hold down the Cntl key!")
                MstrShift = "None"
            End If
        End If

        If MstrShift.ToUpper = ("SHIFT") Then
            If ShiftKey = False Then
                GoodMove = False
                MsgBox("You forgot to Hold down the Shift key!")
                MstrShift = "None"
            End If
        End If

        Return GoodMove
    End Function
    Private Sub PB1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PB1.MouseUp
        ' Any previous error banner is cleared on each release, and it reappears only if
        ' AllOK(True) reports a problem.
        GbError.Visible = False
        LblBanner1.Visible = True
        SameMouseLocUp = True
        LMR_Mouse_Up = True
        SecondMouseUp = LastMouseUp
        LastMouseUp = CurrMouseUp

        ' The position before this release is saved, so MouseDeltaRad below measures how far the
        ' mouse moved up to the release.
        OldMouseX = MouseX
        OldMouseY = MouseY

        If e.Button = Windows.Forms.MouseButtons.Left Then
            MousePos(e.Location.ToString)
            CurrMouseUp = "LEFT"
        End If
        If e.Button = Windows.Forms.MouseButtons.Middle Then
            MousePos(e.Location.ToString)
            CurrMouseUp = "MID"
        End If
        If e.Button.HasFlag(Windows.Forms.MouseButtons.Right) Then
            MousePos(e.Location.ToString)
            CurrMouseUp = "RIGHT"
        End If

        MouseXup = MouseX
        MouseYup = MouseY

        ' Uses the same 20-pixel same-spot test as a press, but against the previous release.
        If MouseXup < PkWinXminUp Or MouseXup > PkWinXmaxUp Then
            SameMouseLocUp = False
        End If

        If MouseYup < PkWinYminUp Or MouseYup > PkWinYmaxUp Then
            SameMouseLocUp = False
        End If

        PkWinXminUp = MouseXup - 20
        PkWinXmaxUp = MouseXup + 20
        PkWinYminUp = MouseYup - 20
        PkWinYmaxUp = MouseYup + 20

        MouseDeltaRad = Math.Sqrt(Math.Pow(OldMouseX - MouseX, 2) + Math.Pow(OldMouseY - MouseY, 2))

        OldMouseX = MouseX
        OldMouseY = MouseY

        FigureItOut()

        ' The press already advanced the frame, so this release is consumed without a check.
        If MouseDownSatisfy Then
            MouseDownSatisfy = False
            Exit Sub
        End If

        If AllOK(True) Then
            CurrMasterControlCnt = CurrMasterControlCnt + 1
            LblCurrFrame.Text = (CurrMasterControlCnt + 1) & " / " & (TotalMstrCnt + 1)
            StartSim()
            ErrorHide()
        End If
    End Sub

    Private Sub ErrorShow(ByVal InPut As String)
        ' The banner and the error count are skipped when this is the first press of the frame and
        ' the message contains "DC". For example, "You need to do a DC with your mouse!" after one
        ' click is not counted, while the same message on a later click is.
        If NumClicks = 1 And InPut.Contains("DC") Then
        Else
            GbClassInfo.Visible = False
            LblBanner1.Visible = False
            GbError.Visible = True
            LblError.Text = InPut
            ErrorTotal = ErrorTotal + 1
            LblErrors.Text = "Errors: " & ErrorTotal
        End If
    End Sub

    Private Sub ErrorHide()
        GbError.Visible = False
    End Sub

    Private Sub BtnReceive_Click(sender As Object, e As EventArgs) Handles BtnReceive.Click
        ' The "/" operator divides as floating point and the Integer result is rounded. With a
        ' TotalMstrCnt of 30 and 5 errors, 2500 / 30 = 83.33 gives 83. A score above 79 means at
        ' least 80.
        Dim FinalScore As Integer = ((TotalMstrCnt - ErrorTotal) * 100) / TotalMstrCnt
        MsgBox(ErrorTotal & " Errors, Your score is " & FinalScore & "%")
        If FinalScore > 79 Then
            MsgBox("This is a Test Drive version of out software so the module you took will not be marked as complete")
        Else
            MsgBox("You need to score at least 80%... try it again :)")
        End If

    End Sub

    Private Sub Ax1_Enter(sender As Object, e As EventArgs)
    End Sub

End Class
