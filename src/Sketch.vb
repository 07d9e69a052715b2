''' <summary>
''' Loads a second step table with the same record layout and pattern as LoadPDesignClock.
''' StuffSketch writes each comma-separated record into the shared SketchClock array at
''' SketchClockCnt and advances that counter, and LoadSketchClock supplies records 0 through 55 in
''' display order. Record numbers match slots only if SketchClockCnt is zero on entry, and the array
''' must hold at least 56 entries.
''' </summary>
Module Sketch
    ''' <summary>
    ''' Writes before incrementing, so after the last call SketchClockCnt equals 56, the number of
    ''' records stored.
    ''' </summary>
    Private Sub StuffSketch(ByVal InPut As String)
        SketchClock(SketchClockCnt) = InPut
        SketchClockCnt += 1
    End Sub
    ''' <summary>
    ''' Step 7 reads as follows: ob 7, Typ Pic, image p125.png, input LC, CMD OK, Px 694, Py 473,
    ''' KybTxt Template, instruction "Type in Template and LC on the 3D Shape Tab", Tutor None, and
    ''' empty Rspns and ZoomBlock.
    ''' </summary>
    Public Sub LoadSketchClock()
        'ob,Typ,CnvsPic/Vid,Mou/Kyb,CMD,Px,Py,KybTxt,InstText,Tutor,Rspns,ZoomBlock
        StuffSketch("0,Pic,Start.jpg,LC,Page,501,396,,LC anywhere to continue to the next frame,None,,")
        StuffSketch("1,Vid,v01.mp4,NONE,Page,501,396,,LC on the Start Simulation at the end of the Video,None,,")
        StuffSketch("2,Pic,Start Simulation.jpg,LC,Page,501,396,,LC anywhere to continue to the next frame,None,,")
        ' Steps 3 to 11 insert a 3D part from the spec tree and name it through two Word-then-OK
        ' pairs, both carrying Template in KybTxt. A double-click then opens the part for editing.
        StuffSketch("3,Pic,p105.png,RC,OK,104,140,,RC on the Product at the Spec Tree top,None,,")
        StuffSketch("4,Pic,p110.png,LC,OK,177,613,,LC on Insert,None,,")
        StuffSketch("5,Pic,p115.png,LC,OK,400,236,,LC on 3D Part,None,,")
        StuffSketch("6,Pic,p120.png,LC,Word,651,496,,LC in the textbox,None,,")
        StuffSketch("7,Pic,p125.png,LC,OK,694,473,Template,Type in Template and LC on the 3D Shape Tab,None,,")
        StuffSketch("8,Pic,p130.png,LC,Word,650,496,,LC in the textbox,None,,")
        StuffSketch("9,Pic,p135.png,LC,OK,884,704,Template,Type in Template and LC on the OK button,None,,")
        StuffSketch("10,Pic,p140.png,LC,Mouse,14,245,,LC on the plus sign,None,,")
        StuffSketch("11,Pic,p145.png,DC,OK,98,273,,DC on the Template Shape to edit it,None,,")

        ' Steps 12 to 23 open a sketch on the xy plane and project the edges of the blue, yellow
        ' and red blocks. Each projection has its own icon click and OK record.
        StuffSketch("12,Pic,p150.png,LC,Mouse,318,700,,LC on the xy plane,None,,")
        StuffSketch("13,Pic,p155.png,LC,Mouse,462,632,,LC on the Sketch Icon,None,,")
        StuffSketch("14,Pic,p160.png,LC,Mouse,348,359,,LC on the edge of the Blue Block,None,,")
        StuffSketch("15,Pic,p165.png,LC,Mouse,431,290,,LC on the Project 3D Element Icon,None,,")
        StuffSketch("16,Pic,p170.png,LC,OK,868,254,,LC on the OK button,None,,")
        StuffSketch("17,Pic,p173.png,LC,Mouse,905,784,,LC on the Slider Bar to reveal more commands,None,,")
        StuffSketch("18,Pic,p175.png,LC,Mouse,549,382,,LC on the edge of the Yellow Block,None,,")
        StuffSketch("19,Pic,p180.png,LC,Mouse,851,754,,LC on the Project 3D Element Icon,None,,")
        StuffSketch("20,Pic,p185.png,LC,OK,867,253,,LC on the OK button,None,,")
        StuffSketch("21,Pic,p190.png,LC,Mouse,825,432,,LC on the edge of the Red Block,None,,")
        StuffSketch("22,Pic,p195.png,LC,Mouse,851,753,,LC on the Project 3D Element Icon,None,,")
        StuffSketch("23,Pic,p200.png,LC,OK,863,359,,LC on the OK button,None,,")

        ' Steps 24 to 28 add a corner between the two yellow lines, accept its radius, and then
        ' undo it.
        StuffSketch("24,Pic,p205.png,LC,Mouse,342,359,,LC on the yellow line,None,,")
        StuffSketch("25,Pic,p210.png,LC,Mouse,706,756,,LC on the Corner Icon,None,,")
        StuffSketch("26,Pic,p215.png,LC,Mouse,542,378,,LC on the yellow line,None,,")
        StuffSketch("27,Pic,p220.png,LC,Mouse,490,367,,LC to accept the radius,None,,")
        StuffSketch("28,Pic,p225.png,LC,Mouse,25,754,,LC on the Undo Command,None,,")

        ' Each Connect sequence takes the icon and then two adjacent line end points. The second
        ' sequence starts from the icon directly because the small arrow is already open.
        StuffSketch("29,Pic,p230.png,LC,Mouse,445,754,,LC on the small arrow,None,,")
        StuffSketch("30,Pic,p235.png,LC,Mouse,422,599,,LC on the Connect Icon,None,,")
        StuffSketch("31,Pic,p240.png,LC,Mouse,439,358,,LC on the line end point,None,,")
        StuffSketch("32,Pic,p245.png,LC,Mouse,501,359,,LC on the adjacent line end point,None,,")

        StuffSketch("33,Pic,p250.png,LC,Mouse,429,754,,LC on the Connect Icon,None,,")
        StuffSketch("34,Pic,p255.png,LC,Mouse,600,404,,LC on the line end point,None,,")
        StuffSketch("35,Pic,p260.png,LC,Mouse,690,432,,LC on the adjacent line end point,None,,")

        ' The Profile tool is opened and closed on its icon, with four point clicks in between,
        ' two of them at typed coordinates.
        StuffSketch("36,Pic,p265.png,LC,Mouse,187,754,,LC on the Profile Icon,None,,")
        StuffSketch("37,Pic,p270.png,LC,Mouse,910,429,,LC on the line end point,None,,")
        StuffSketch("38,Pic,p275.png,LC,Mouse,911,600,,LC on the point .69 15.25,None,,")
        StuffSketch("39,Pic,p280.png,LC,Mouse,215,594,,LC on the point .69 .85,None,,")
        StuffSketch("40,Pic,p285.png,LC,Mouse,216,359,,LC on the line end point,None,,")
        StuffSketch("41,Pic,p290.png,LC,Mouse,177,750,,LC on the Profile Icon to end the command,None,,")
        StuffSketch("42,Pic,p295.png,LC,Mouse,131,753,,LC on the Exit App Icon,None,,")

        ' Steps 43 to 47 pad the profile .25 through a Word-then-OK pair, then double-click the
        ' product and deselect.
        StuffSketch("43,Pic,p300.png,LC,Mouse,278,680,,LC on the Pad Icon,None,,")
        StuffSketch("44,Pic,p305.png,LC,Word,811,352,,LC in the textbox,None,,")
        StuffSketch("45,Pic,p310.png,LC,OK,786,486,.25,Type in .25 and LC on the OK button,None,,")
        StuffSketch("46,Pic,p315.png,DC,Mouse,90,139,,DC on the Product text,None,,")
        StuffSketch("47,Pic,p320.png,LC,Mouse,784,606,,LC in the background to de select everything,None,,")

        ' SLIDE appears as an input only in steps 48, 49 and 51. The two drag-to-arrow steps carry
        ' gif names in the Rspns field, while step 48 leaves that field empty.
        StuffSketch("48,Pic,p325.png,SLIDE,Mouse,483,318,,LH on the Robot dot and release it on the Yellow Block,None,,")
        StuffSketch("49,Pic,p330.png,SLIDE,Mouse,459,214,,LH on the U axis and drag it to the red arrow,None,a330s.gif,")
        StuffSketch("50,Pic,p335.png,LC,OK,180,161,,LC on the Red Block Instance in the Spec Tree,None,,")
        StuffSketch("51,Pic,p340.png,SLIDE,Mouse,608,239,,LH on the V axis and drag it to the red arrow,None,a340s.gif,")
        StuffSketch("52,Pic,p345.png,LC,Mouse,525,768,,LC on the Update Icon,None,,")
        StuffSketch("53,Pic,p350.png,LC,Page,882,610,,LC in the background to de select everything,None,,")
        StuffSketch("54,Pic,p355.png,LC,Page,689,168,,LC anywhere to continue,None,,")

        ' The closing record uses the same NONE input and Button command as the last record of
        ' LoadPDesignClock.
        StuffSketch("55,Pic,End Simulation.jpg,NONE,Button,1100,1100,,End of Module,None,")

    End Sub

End Module
