' Holds the program's shared state as module-level fields, plus a few text helpers. The fields
' carry the server and folder settings, the MasterControl step table with its counters, the
' per-module clock lists, and the mouse button, position and movement values that FigureItOut
' reads to classify a gesture. The helpers split text on fixed separators, read or write a
' one-line text file, and turn a gesture code into an instruction.
Imports System.IO
Module Functions

    ''' <summary>
    ''' These are scratch arrays shared by GetLastName, MousePos and StuffMasterControl. Each call
    ''' overwrites temp1, so its contents hold only until the next such call.
    ''' </summary>
    Public temp1() As String
    Public temp2() As String
    Public temp3() As String

    ''' <summary>
    ''' VB array bounds are inclusive, so this is a 4 by 4 grid.
    ''' </summary>
    Public TDriveCl(3, 3) As String

    Public TDriveClCnt As Integer = 0
    Public TotalMstrCnt As Integer

    ''' <summary>
    ''' This holds eleven fields by 200 steps. The first index picks a field of a parsed clock line,
    ''' and the second is the step column filled by StuffMasterControl.
    ''' </summary>
    Public MasterControl(10, 199) As String
    Public MasterControlCnt As Integer = 0

    Public MasterPass As String = "<ZIP_PASSWORD>"
    Public ServerURL As String = "ftp.lessons.example"
    Public ServerID As String = "<FTP_USER>"
    Public ServerPass As String = "<FTP_PASSWORD>"

    Public Ziplength As Long
    Public ScreenHgt As Integer
    Public Tempdir As String = "C:\Temp\RENRAZO"
    ''' <summary>
    ''' LibDir is computed once from Tempdir when the module starts, so changing Tempdir later does
    ''' not move LibDir.
    ''' </summary>
    Public LibDir As String = Path.Combine(Tempdir, "Lib")
    Public FtpDlDir As String = "/var/www/html/Zorak/IN"
    Public PicVidDir As String = ""

    Public MouseDownSatisfy As Boolean = False
    Public LMR_Mouse_Down As Boolean = False
    Public LMR_Mouse_Up As Boolean = False
    Public CntlKey As Boolean = False
    Public ShiftKey As Boolean = False
    Public MMouseMove As Boolean = False
    Public TooManyMacs As Boolean = False

    ''' <summary>
    ''' Each clock list holds up to 1000 raw step lines, and its Cnt field gives the next free slot.
    ''' </summary>
    Public IntroClock(999) As String
    Public IntroClockCnt As Integer = 0
    Public AssemblyClock(999) As String
    Public AssemblyClockCnt As Integer = 0
    Public SketchClock(999) As String
    Public SketchClockCnt As Integer = 0
    Public PDesignClock(999) As String
    Public PdesignClockCnt As Integer = 0
    Public CurrMasterControlCnt As Integer = 0
    Public ErrorTotal As Integer = 0

    Public CurrClassInfo As String
    Public CurrClassDescription As String = Nothing
    Public CurrModule As String = Nothing

    Public MediaHeight As Integer = 795
    Public MediaWidth As Integer = 1000
    Public TopBannerHeight As Integer = 0
    Public BorderPx As Integer = 0

    Public SecondMouseDown As String
    Public LastMouseDown As String
    Public CurrMouseDown As String
    Public LastMouseButton As String = ""
    Public CurrMouseButton As String = ""
    Public FinalMouseButton As String = ""
    Public LastClockMouse As String = Nothing
    Public CurrClockMouse As String = Nothing

    Public PkWinXmin As Integer = 0
    Public PkWinXmax As Integer = 0
    Public PkWinYmin As Integer = 0
    Public PkWinYmax As Integer = 0
    Public MouseX As Integer = 0
    Public MouseY As Integer = 0

    Public PkWinXminDown As Integer = 0
    Public PkWinXmaxDown As Integer = 0
    Public PkWinYminDown As Integer = 0
    Public PkWinYmaxDown As Integer = 0
    Public MouseXdown As Integer = 0
    Public MouseYdown As Integer = 0

    Public OldMouseX As Integer = 0
    Public OldMouseY As Integer = 0
    Public OldLeftMouseXdown As Integer = 0
    Public OldLeftMouseYdown As Integer = 0
    Public NumClicks As Integer = 0
    Public LeftDeltaRad As Decimal = 0

    Public MouseXup As Integer = 0
    Public MouseYup As Integer = 0
    Public PkWinXminUp As Integer = 0
    Public PkWinXmaxUp As Integer = 0
    Public PkWinYminUp As Integer = 0
    Public PkWinYmaxUp As Integer = 0
    Public LastMouseUp As String
    Public CurrMouseUp As String
    Public SecondMouseUp As String

    Public SameMouseLocDown As Boolean
    Public SameMouseLocUp As Boolean
    Public SameMouseLoc As Boolean

    Public MMouseBtn As String = Nothing
    Public MouseDeltaRad As Decimal

    Public CurrPic As String
    Public CurrVid As String
    Public LastCommand As String
    Public TextBoxVal As String

    Public PicVidLocTxt As String
    Public CurrClassInfoLocTxt As String
    Public ClockingFile As String
    Public ModuleCSVLocTxt As String
    Public OK2go As Boolean

    Public Function GetLastName(InPut As String)
        'Get last directory name

        temp1 = Split(InPut, "\")

        ' Returns the text after the last backslash; for example, C:\Temp\RENRAZO gives RENRAZO.
        Return temp1(temp1.Length - 1)


    End Function

    Public Function ReadWriteLine(InPutFile As String, InPutTxt As String, RW As String)
        ' Read or WriteLine one txt on a line


        Dim MyDir As String = ""

        ' Any RW other than "R" writes. A read returns the file's first line, or the marker "Efes"
        ' when the file is missing. A write replaces the whole file with the single line InPutTxt.
        If RW = "R" Then

            If System.IO.File.Exists(InPutFile) = True Then
                Using sr As StreamReader = New StreamReader(InPutFile)
                    MyDir = sr.ReadLine()
                End Using

            Else
                MyDir = "Efes"

            End If

        Else
            Using sw As StreamWriter = New StreamWriter(InPutFile)
                ' Add some data to the file.
                sw.WriteLine(InPutTxt)
            End Using

        End If


        Return MyDir

    End Function

    Public Function MousePos(InPut As String)
        ' Track Mouse down left

        Dim MousePosTXT As String = InPut.Substring(1, (InPut.Length - 2))

        ' The first and last characters are dropped before splitting. For example, "{X=10,Y=20}"
        ' becomes X=10,Y=20, which split on = gives X, "10,Y" and 20, so MouseX takes 10 from the
        ' second split and MouseY takes 20 directly.
        temp1 = Split(MousePosTXT, "=")
        temp2 = Split(temp1(1), ",")

        ' These assignments rely on implicit string-to-Integer conversion and throw if a piece is
        ' not numeric.
        MouseX = temp2(0)
        MouseY = temp1(2)

        Return False

    End Function

    Public Function DescribeMouse(InPut As String)
        Dim PrettyPtr As String = ""

        ' Maps the gesture codes set by FigureItOut to an instruction. LC, RC, DC and any other
        ' code leave the result empty.
        If InPut = "CENTER" Then
            PrettyPtr = "Middle Click on geometry"
        End If

        If InPut = "PAN" Then
            PrettyPtr = "Hold down Middle button and slide to the new position"
        End If

        If InPut = "ROTATE" Then
            PrettyPtr = "Hold down Middle button, Then Side. Slide to the screen center"
        End If

        If InPut = "ZOOM" Then
            PrettyPtr = "Hold down Middle button, Tap the Side. Slide Up or Down"
        End If

        If InPut = "SLIDE" Then
            PrettyPtr = "Hold down Left button, Side to the new position"
        End If


        Return PrettyPtr

    End Function
End Module
