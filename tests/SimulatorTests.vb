Imports System.Reflection

''' <summary>
''' Steps, typed text, frame control and credit through Form2's own handlers on the Intro lesson:
''' PB1's MouseDown and MouseUp events are raised with MouseEventArgs as Mono gives them.
''' </summary>
<Collection("UI")>
Public Class SimulatorTests
    ''' <summary>
    ''' Calls Control's protected OnMouseDown or OnMouseUp on PB1 through reflection. PB1 then
    ''' raises its event to Form2's own handlers as real input would, with one click and no wheel
    ''' delta.
    ''' </summary>
    Private Shared Sub Raise(Form2 As Form2, Handler As String, Buttons As MouseButtons, X As Integer, Y As Integer)
        GetType(Control).GetMethod(Handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form2.PB1, {New MouseEventArgs(Buttons, 1, X, Y, 0)})
    End Sub

    ''' <summary>
    ''' The press and release share one point, so the handlers see no movement between them.
    ''' </summary>
    Private Shared Sub Click(Form2 As Form2, Buttons As MouseButtons, X As Integer, Y As Integer)
        Raise(Form2, "OnMouseDown", Buttons, X, Y)
        Raise(Form2, "OnMouseUp", Buttons, X, Y)
    End Sub

    ''' <summary>
    ''' Middle press, right press and release while the middle is held (Mono reports both buttons
    ''' then), middle release at (ToX, ToY).
    ''' </summary>
    Private Shared Sub MiddleThenRight(Form2 As Form2, X As Integer, Y As Integer, ToX As Integer, ToY As Integer)
        Dim Both = MouseButtons.Middle Or MouseButtons.Right
        Raise(Form2, "OnMouseDown", MouseButtons.Middle, X, Y)
        Raise(Form2, "OnMouseDown", Both, X, Y)
        Raise(Form2, "OnMouseUp", Both, X, Y)
        ' Only this last release carries the end point, so ToX and ToY decide how far the gesture
        ' moved.
        Raise(Form2, "OnMouseUp", MouseButtons.Middle, ToX, ToY)
    End Sub

    ''' <summary>
    ''' Opens Intro on the given row, with the mouse history of a fresh start and no errors.
    ''' </summary>
    Private Shared Function OpenIntroAt(Row As Integer) As Form2
        ' Each call to ChooseModule replaces Form2 and restarts Intro on frame 1.
        Dim Form2 = ChooseModule("Intro")
        RunOnUi(Sub()
                    ' The mouse history and pick-window bounds are shared globals. Clearing them
                    ' keeps a gesture from an earlier test from changing how the first press here
                    ' is classified.
                    CurrMouseDown = Nothing : LastMouseDown = Nothing : CurrMouseUp = Nothing : LastMouseUp = Nothing
                    SameMouseLocDown = False
                    SameMouseLocUp = False
                    PkWinXminDown = 0 : PkWinXmaxDown = 0 : PkWinYminDown = 0 : PkWinYmaxDown = 0
                    PkWinXminUp = 0 : PkWinXmaxUp = 0 : PkWinYminUp = 0 : PkWinYmaxUp = 0
                    MouseDownSatisfy = False
                    ' Each forward click moves one row. For example, Row 19 lands on frame 20.
                    For Step1 = 1 To Row
                        Form2.BFrameFwd.PerformClick()
                    Next
                    ' Forward clicks count an error each, as FrameControl shows, so the count is
                    ' reset after them.
                    ErrorTotal = 0
                End Sub)
        Return Form2
    End Function

    <Fact>
    Public Sub MouseStep_AdvancesInsideThePickWindowAndCountsAnErrorOutside()
        Dim Form2 = OpenIntroAt(19)
        RunOnUi(Sub()
                    ' A point far from the pick window leaves the frame on 20, shows the error box
                    ' and counts one error.
                    Click(Form2, MouseButtons.Left, 600, 600)
                    Assert.Equal("20 / 40", Form2.LblCurrFrame.Text)
                    Assert.True(Form2.GbError.Visible)
                    Assert.Equal("Bad mouse pic location!", Form2.LblError.Text)
                    Assert.Equal("Errors: 1", Form2.LblErrors.Text)

                    ' A click inside row 19's window advances to frame 21 and adds no error, so
                    ' the total stays 1.
                    Click(Form2, MouseButtons.Left, 935, 754)
                    Assert.Equal("21 / 40", Form2.LblCurrFrame.Text)
                    Assert.Equal(1, ErrorTotal)
                End Sub)
    End Sub

    <Fact>
    Public Sub EachGesture_IsClassifiedFromItsPressesAndReleasesAndPlaysTheStepThatAsksForIt()
        ' The dictionary is keyed by Intro row. Each entry holds the gesture name that row asks
        ' for and the input that produces it.
        Dim Gestures As New Dictionary(Of Integer, Tuple(Of String, Action(Of Form2))) From {
            {0, Tuple.Create("LC", CType(Sub(F) Click(F, MouseButtons.Left, 501, 396), Action(Of Form2)))},
            {5, Tuple.Create("DC", CType(Sub(F)
                                             ' The second click falls one pixel right of and below
                                             ' the first and still counts as a double click.
                                             Click(F, MouseButtons.Left, 142, 264)
                                             Click(F, MouseButtons.Left, 143, 265)
                                         End Sub, Action(Of Form2)))},
            {6, Tuple.Create("RC", CType(Sub(F) Click(F, MouseButtons.Right, 566, 416), Action(Of Form2)))},
            {8, Tuple.Create("CENTER", CType(Sub(F) Click(F, MouseButtons.Middle, 416, 357), Action(Of Form2)))},
            {11, Tuple.Create("ROTATE", CType(Sub(F) MiddleThenRight(F, 399, 424, 399, 424), Action(Of Form2)))},
            {12, Tuple.Create("ZOOM", CType(Sub(F) MiddleThenRight(F, 838, 290, 838, 235), Action(Of Form2)))},
            {16, Tuple.Create("PAN", CType(Sub(F)
                                               ' A middle drag of 100 pixels to the right is a pan.
                                               Raise(F, "OnMouseDown", MouseButtons.Middle, 467, 303)
                                               Raise(F, "OnMouseUp", MouseButtons.Middle, 567, 303)
                                           End Sub, Action(Of Form2)))},
            {24, Tuple.Create("SLIDE", CType(Sub(F)
                                                 ' A left drag of 50 pixels is a slide.
                                                 Raise(F, "OnMouseDown", MouseButtons.Left, 272, 333)
                                                 Raise(F, "OnMouseUp", MouseButtons.Left, 322, 333)
                                             End Sub, Action(Of Form2)))}}
        For Each Gesture In Gestures
            Dim Form2 = OpenIntroAt(Gesture.Key)
            RunOnUi(Sub()
                        ' Checking column 3 first means that a changed lesson file fails here
                        ' rather than as a wrong step count.
                        Assert.Equal(Gesture.Value.Item1, MasterControl(3, Gesture.Key))
                        Gesture.Value.Item2.Invoke(Form2)
                        ' A step advances only when FigureItOut's gesture is the one it asks for.
                        Assert.Equal(Gesture.Key + 1, CurrMasterControlCnt)
                        ' No error means the gesture matched at the first try.
                        Assert.Equal(0, ErrorTotal)
                    End Sub)
        Next
    End Sub

    <Fact>
    Public Sub WrongGestureOnACenterStep_ShowsHowToDoIt()
        Dim Form2 = OpenIntroAt(8)
        RunOnUi(Sub()
                    ' A left click where row 8 asks for a center keeps frame 9, counts one error
                    ' and names the gesture that was needed.
                    Click(Form2, MouseButtons.Left, 416, 357)
                    Assert.Equal("9 / 40", Form2.LblCurrFrame.Text)
                    Assert.Equal("Middle Click on geometry", Form2.LblError.Text)
                    Assert.Equal(1, ErrorTotal)
                End Sub)
    End Sub

    <Fact>
    Public Sub WordStep_ShowsTheTextBoxAndTheOkStepChecksTheTextIgnoringCase()
        Dim Form2 = OpenIntroAt(3)
        RunOnUi(Sub()
                    ' This click advances to the word step, which brings up TextBox1.
                    Click(Form2, MouseButtons.Left, 450, 55)
                    Assert.True(Form2.TextBox1.Visible)
                    Assert.Equal("5 / 40", Form2.LblCurrFrame.Text)
                End Sub)
        Dim Messages = CloseMessages(Sub()
                                         ' The typed text differs from the expected word only in
                                         ' case.
                                         Form2.TextBox1.Text = "CORSAIR"
                                         Click(Form2, MouseButtons.Left, 633, 56)
                                     End Sub)
        ' No message box appears, so the text was accepted, and the step moves on to frame 6.
        Assert.Empty(Messages)
        RunOnUi(Sub() Assert.Equal("6 / 40", Form2.LblCurrFrame.Text))
    End Sub

    <Fact>
    Public Sub OkStep_WithAWrongText_KeepsTheFrameAndFillsTheTextIn()
        Dim Form2 = OpenIntroAt(4)
        Dim Messages = CloseMessages(Sub()
                                         Form2.TextBox1.Text = "cutlass"
                                         ' The release falls on the message box, not on PB1.
                                         Raise(Form2, "OnMouseDown", MouseButtons.Left, 633, 56)
                                     End Sub)
        Assert.Equal({"Wrong input In the textbox, We've entered corsair for you. Click the OK button now"}, Messages)
        RunOnUi(Sub()
                    ' The frame stays on 5, and the expected word is put into the box for the
                    ' user.
                    Assert.Equal("5 / 40", Form2.LblCurrFrame.Text)
                    Assert.Equal("corsair", Form2.TextBox1.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub FrameControl_RestartsStepsAndStartsTheSimulation()
        Dim Form2 = OpenIntroAt(0)
        ' Going back on frame 1 shows a message and does not move.
        Assert.Equal({"At start of Module"}, CloseMessages(Sub() Form2.BtnFrameRev.PerformClick()))
        RunOnUi(Sub()
                    ' Skipping forward advances the frame and counts as an error.
                    Form2.BFrameFwd.PerformClick()
                    Assert.Equal("2 / 40", Form2.LblCurrFrame.Text)
                    Assert.Equal("Errors: 1", Form2.LblErrors.Text)

                    ' Start advances one frame and stops the player; here that only sets the
                    ' stub's Stopped flag.
                    Form2.BtnStart.PerformClick()
                    Assert.Equal("3 / 40", Form2.LblCurrFrame.Text)
                    Assert.True(Form2.Ax1.Ctlcontrols.Stopped)

                    ' Going back moves the frame but keeps the error already counted.
                    Form2.BtnFrameRev.PerformClick()
                    Assert.Equal("2 / 40", Form2.LblCurrFrame.Text)
                    Assert.Equal(1, ErrorTotal)

                    ' Play Module returns to frame 1 and sets the errors back to zero.
                    Form2.BtbPlayModule.PerformClick()
                    Assert.Equal("1 / 40", Form2.LblCurrFrame.Text)
                    Assert.Equal("Errors: 0", Form2.LblErrors.Text)
                    ' The 39 forward clicks reach frame 40 and count 39 errors.
                    For Step1 = 1 To 39
                        Form2.BFrameFwd.PerformClick()
                    Next
                End Sub)
        ' A forward click on the last frame only shows a message, so the total stays 39.
        Assert.Equal({"At end of Module"}, CloseMessages(Sub() Form2.BFrameFwd.PerformClick()))
        RunOnUi(Sub() Assert.Equal(39, ErrorTotal))
    End Sub

    <Fact>
    Public Sub AnimationBox_HidesTheActionBoxAndTheGif()
        ' Row 11 is the rotate step, so its action box and its gif are shown.
        Dim Form2 = OpenIntroAt(11)
        RunOnUi(Sub()
                    Assert.True(Form2.GbRotate.Visible)
                    Assert.True(Form2.PbGif.Visible)
                    ' Unchecking Animate hides both of them at once.
                    Form2.CbAnimate.Checked = False
                    Assert.False(Form2.GbRotate.Visible)
                    Assert.False(Form2.PbGif.Visible)
                    ' With both options off, the zoom step on row 12 shows neither its pick-window
                    ' corner nor its action box.
                    Form2.CbPickWindow.Checked = False
                    Form2.BFrameFwd.PerformClick()
                    Assert.False(Form2.PbCorner1.Visible)
                    Assert.False(Form2.GbZoom.Visible)
                End Sub)
    End Sub

    <Fact>
    Public Sub ReceiveCredit_ShowsOnTheLastFrameAndScoresEightyPercentAsAPass()
        ' Row 38 is frame 39. The credit button shows only on frame 40.
        Dim Form2AtEnd = OpenIntroAt(38)
        RunOnUi(Sub()
                    Assert.False(Form2AtEnd.BtnReceive.Visible)
                    Form2AtEnd.BFrameFwd.PerformClick()
                    Assert.True(Form2AtEnd.BtnReceive.Visible)
                    ' The scores match (39 − errors) / 39 over Intro's 39 steps: 7 errors give
                    ' 32/39 ≈ 82% and pass, while 8 give 31/39 ≈ 79% and fall short of 80%.
                    ErrorTotal = 7
                End Sub)
        Assert.Equal({"7 Errors, Your score is 82%", "This is a Test Drive version of out software so the module you took will not be marked as complete"},
                     CloseMessages(Sub() Form2AtEnd.BtnReceive.PerformClick()))
        RunOnUi(Sub() ErrorTotal = 8)
        Assert.Equal({"8 Errors, Your score is 79%", "You need to score at least 80%... try it again :)"},
                     CloseMessages(Sub() Form2AtEnd.BtnReceive.PerformClick()))
    End Sub
End Class
