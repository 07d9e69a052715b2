''' <summary>
''' Builds the Intro tutorial's step list by passing one comma-separated line per step, in order, to
''' StuffIntro, which stores the line at IntroClockCnt and advances that count. Each line gives the
''' step number, Pic or Vid, the media file and, at field 3, the expected gesture code (LC, DC, RC,
''' CENTER, ROTATE, ZOOM, PAN, SLIDE or NONE), then further fields, the instruction text and an
''' optional gif. LoadIntroClock must run before ReadClockingFile("Intro") copies these lines into
''' MasterControl. IntroClockCnt is not reset here, so each call appends after the existing lines.
''' </summary>
Module Intro
    Private Sub StuffIntro(InPut As String)
        IntroClock(IntroClockCnt) = InPut
        IntroClockCnt = IntroClockCnt + 1
    End Sub

    Public Sub LoadIntroClock()
        StuffIntro("0,Pic,Start.jpg,LC,Page,501,396,,LC anywhere to continue to the next frame,None,,")
        StuffIntro("1,Vid,v01.mp4,NONE,Page,501,396,,LC on the Start Simulation at the end of the Video,None,,")
        StuffIntro("2,Pic,Start Simulation.jpg,LC,Page,501,396,,LC anywhere to continue to the next frame,None,,")
        StuffIntro("3,Pic,p105.png,LC,Word,437,46,,LC in the search textbox,None,,")
        StuffIntro("4,Pic,p106.png,LC,OK,633,56,corsair,Type in corsair And LC on the Search Icon,None,,")
        StuffIntro("5,Pic,p107.png,DC,Mouse,142,264,,DC  on the thumbnail ,None,,")
        StuffIntro("6,Pic,p110.png,RC,Mouse,566,416,,RC on the Geometry,None,,")
        StuffIntro("7,Pic,p112.png,LC,OK,678,396,,LC on Open,None,,")
        StuffIntro("8,Pic,p115.png,CENTER,Mouse,416,357,,MC on the propeller tip to center it in the screen,None,,")
        StuffIntro("9,Pic,p120.png,CENTER,Mouse,568,595,,MC on the Wing Edge to center it in the screen,None,,")
        StuffIntro("10,Pic,p125.png,CENTER,Mouse,680,433,,MC on the Fuselage end to center it in the screen,None,,")
        StuffIntro("11,Pic,p130.png,ROTATE,Mouse,399,424,,MH then RH on your mouse buttons And drag your mouse to the center,None,a130r.gif,")
        StuffIntro("12,Pic,p135.png,ZOOM,Mouse,838,230,,MH then RC And slide your mouse towards the top of the screen,None,a135z.gif,")
        StuffIntro("13,Pic,p140.png,ZOOM,Mouse,889,577,,MH then RC then slide your mouse towards the screen bottom,None,a140z.gif,")
        StuffIntro("14,Pic,p145.png,CENTER,Mouse,410,407,,MC on the propeller tip.,None,,")
        StuffIntro("15,Pic,p150.png,ROTATE,Mouse,643,529,,MH then RH And drag your mouse towards the center,None,a150r.gif,")
        StuffIntro("16,Pic,p155.png,PAN,Mouse,567,303,,MH And drag your mouse to the red arrow,None,a155p.gif,")
        StuffIntro("17,Pic,p160.png,ZOOM,Mouse,826,291,,MH then RC And slide your mouse to the screen top to zoom in,None,a160z.gif,")
        StuffIntro("18,Pic,p165.png,LC,Mouse,892,784,,LC in the slider bar,None,,")
        StuffIntro("19,Pic,p170.png,LC,Mouse,935,754,,LC  on the Geometrical Set Icon,None,,")
        StuffIntro("20,Pic,p175.png,LC,Word,766,633,,LC in the textbox,None,,")
        StuffIntro("21,Pic,p180.png,LC,OK,866,755,Radio Antenna,Type in Radio Antenna And LC on the OK button,None,,")
        StuffIntro("22,Pic,p185.png,LC,OK,131,786,,LC on the slider bar,None,,")
        StuffIntro("23,Pic,p190.png,LC,Mouse,155,755,,LC on the Line Icon,None,,")
        StuffIntro("24,Pic,p195.png,SLIDE,Mouse,322,333,,LH on the grab bar And slide it to location that does not block any pics.,None,a195s.gif,")
        StuffIntro("25,Pic,p200.png,LC,Mouse,740,205,,LC on the vertex point at the edge of the surface for the start of our line,None,,")
        StuffIntro("26,Pic,p205.png,LC,Mouse,313,165,,LC on the vertex point at the back of the canopy,None,,")
        StuffIntro("27,Pic,p210.png,LC,OK,248,660,,LC the OK button to create a line in Geometrical set Radio Antenna,None,,")
        StuffIntro("28,Pic,p215.png,LC,Mouse,34,327,,LC on the plus sign,None,,")
        StuffIntro("29,Pic,p220.png,RC,OK,112,351,,RC  on the line text,None,,")
        StuffIntro("30,Pic,p225.png,LC,OK,153,437,,LC on Properties,None,,")
        StuffIntro("31,Pic,p230.png,LC,OK,713,259,,LC on the Graphics tab,None,,")
        StuffIntro("32,Pic,p235.png,LC,Mouse,611,439,,LC on the dropdown under lines And curves color ,None,,")
        StuffIntro("33,Pic,p240.png,LC,OK,578,764,,LC the color black,None,,")
        StuffIntro("34,Pic,p245.png,LC,OK,806,756,,LC on the OK button to turn the line color to black,None,,")
        StuffIntro("35,Pic,p250.png,LC,Page,235,641,,LC on the screen background,None,,")
        StuffIntro("36,Pic,p255.png,LC,OK,638,722,,LC on the view tab in the lower toolbar,None,,")
        StuffIntro("37,Pic,p260.png,LC,Mouse,190,766,,LC on the Fit All In icon to see everything.  ,None,,")
        StuffIntro("38,Pic,p265.png,LC,Page,847,265,,LC anywhere to continue,None,,")
        StuffIntro("39,Pic,End Simulation.jpg,NONE,Button,1100,1100,,End of Module,None,")

    End Sub
End Module
