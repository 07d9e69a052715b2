''' <summary>
''' Fills the shared PDesignClock table with one comma-separated record per step of a guided
''' simulation, in the order the steps are shown. LoadPDesignClock passes each record literal to
''' StuffPDesign, which stores it at the slot given by PdesignClockCnt and then advances that
''' counter, so a record's slot comes only from call order. The leading number in each record
''' matches its slot only when the counter is zero on entry, and a second call without a reset
''' appends after the records already stored. The array needs at least 120 slots, 0 through 119, or
''' the store throws once the counter passes its upper bound.
''' </summary>
Module PDesign
    ''' <summary>
    ''' Stores at the current counter value before incrementing, so the counter always equals the
    ''' number of records written and names the next free slot. With PdesignClockCnt at 5, the
    ''' record lands in slot 5 and the counter becomes 6. The text is stored as given, with no check
    ''' of its fields.
    ''' </summary>
    Private Sub StuffPDesign(ByVal InPut As String)
        PDesignClock(PdesignClockCnt) = InPut
        PdesignClockCnt += 1
    End Sub
    ''' <summary>
    ''' Fields follow the order in the header comment below and are separated by commas, so no field
    ''' text may contain a comma; one extra comma would shift every later field. Step 12 reads as
    ''' follows: ob 12, Typ Pic, image p150.png, input LC, CMD OK, Px 809, Py 760, KybTxt 4,
    ''' instruction "Type in 4 and LC on the OK button", Tutor None, and empty Rspns and ZoomBlock.
    ''' </summary>
    Public Sub LoadPDesignClock()
        'ob,Typ,CnvsPic/Vid,Mou/Kyb,CMD,Px,Py,KybTxt,InstText,Tutor,Rspns,ZoomBlock
        StuffPDesign("0,Pic,Start.jpg,LC,Page,501,396,,LC anywhere to continue to the next frame,None,,")
        StuffPDesign("1,Vid,v01.mp4,NONE,Page,501,396,,LC on the Start Simulation at the end of the Video,None,,")
        StuffPDesign("2,Pic,Start Simulation.jpg,LC,Page,501,396,,LC anywhere to continue to the next frame,None,,")
        StuffPDesign("3,Pic,p105.png,LC,Page,835,465,,LC anywhere to continue,None,,")

        ' Steps 4 to 9 pick the XY plane, open a sketch, and place a circle with two clicks, one
        ' on the centre and one on the rim, before leaving the sketch.
        StuffPDesign("4,Pic,p110.png,LC,Mouse,503,461,,LC on the XY plane,None,,")
        StuffPDesign("5,Pic,p115.png,LC,Mouse,645,390,,LC on the Sketch Icon,None,,")
        StuffPDesign("6,Pic,p120.png,LC,Mouse,408,753,,LC on the Circle Icon,None,,")
        StuffPDesign("7,Pic,p125.png,LC,Mouse,500,451,,LC on the point 0 0,None,,")
        StuffPDesign("8,Pic,p130.png,LC,Mouse,608,447,,LC on the point 0 1 5 to make a 3 inch circle,None,,")
        StuffPDesign("9,Pic,p135.png,LC,Mouse,270,757,,LC on the Exit App Icon,None,,")

        StuffPDesign("10,Pic,p140.png,LC,Mouse,552,594,,LC on the Pad Icon,None,,")
        ' Text entry takes two records: a Word record for clicking into the textbox, then an OK
        ' record whose KybTxt field holds the value to type, which is 4 in step 12. The same
        ' Word-then-OK pairing recurs at steps 25–26, 54–55 and 67–68 with .25, and at steps 98–99
        ' with bottle.
        StuffPDesign("11,Pic,p145.png,LC,Word,839,628,,LC in the textbox,None,,")
        StuffPDesign("12,Pic,p150.png,LC,OK,809,760,4,Type in 4 and LC on the OK button,None,,")
        StuffPDesign("13,Pic,p152.png,LC,OK,494,734,,LC on the Refine Tab,None,,")
        StuffPDesign("14,Pic,p155.png,LC,Mouse,590,767,,LC on the Draft Icon,None,,")
        StuffPDesign("15,Pic,p160.png,LC,Mouse,590,340,,LC on the cylinder side for the face to draft,None,,")
        StuffPDesign("16,Pic,p170.png,LC,OK,873,663,,LC in Neutral Element textbox,None,,")
        StuffPDesign("17,Pic,p175.png,LC,Mouse,543,182,,LC on the top face,None,,")
        StuffPDesign("18,Pic,p180.png,LC,OK,821,770,,LC on the OK button,None,,")
        ' Step 19 is the only record in this table with DC in the input field. RC appears at steps
        ' 81, 90 and 100.
        StuffPDesign("19,Pic,p185.png,DC,Mouse,604,411,,DC on the solid,None,,")
        StuffPDesign("20,Pic,p190.png,LC,Mouse,975,691,,LC on the Direction Icon,None,,")
        StuffPDesign("21,Pic,p195.png,LC,OK,823,767,,LC on the OK button,None,,")

        ' Steps 22 to 26 switch tab, apply Shell to the top face, and enter a thickness of .25
        ' through the Word-then-OK pair.
        StuffPDesign("22,Pic,p200.png,LC,OK,320,734,,LC on the Essentials tab,None,,")
        StuffPDesign("23,Pic,p205.png,LC,Mouse,874,751,,LC on the Shell Icon,None,,")
        StuffPDesign("24,Pic,p210.png,LC,Mouse,529,183,,LC on the top face,None,,")
        StuffPDesign("25,Pic,p215.png,LC,Word,851,638,,LC in the textbox,None,,")
        StuffPDesign("26,Pic,p220.png,LC,OK,890,773,.25,Type in .25 and click the OK button,None,,")

        ' Steps 27 to 35 sketch a spline through four points on the YZ plane, then turn the spline
        ' tool off and leave the sketch.
        StuffPDesign("27,Pic,p225.png,LC,Mouse,514,437,,LC on the YZ plane for our sketch to lie on,None,,")
        StuffPDesign("28,Pic,p230.png,LC,Mouse,656,373,,LC on the Sketch icon,None,,")
        StuffPDesign("29,Pic,p235.png,LC,Mouse,566,754,,LC on the Spline Icon,None,,")
        StuffPDesign("30,Pic,p240.png,LC,Mouse,587,211,,LC on the point 1.2 3.3,None,,")
        StuffPDesign("31,Pic,p245.png,LC,Mouse,651,194,,LC on the point 2 3.5,None,,")
        StuffPDesign("32,Pic,p250.png,LC,Mouse,674,304,,LC on the point 2.4 2,None,,")
        StuffPDesign("33,Pic,p255.png,LC,Mouse,572,376,,LC on the point 1 1,None,,")
        StuffPDesign("34,Pic,p260.png,LC,Mouse,567,754,,LC on Spline Icon to turn it off,None,,")
        StuffPDesign("35,Pic,p265.png,LC,Mouse,270,753,,LC on the Exit App Icon,None,,")

        ' Steps 36 to 45 add a plane, then sketch an ellipse on it from a centre, a major-axis
        ' point and a minor-axis point.
        StuffPDesign("36,Pic,p270.png,LC,Mouse,440,753,,LC on the Plane Icon,None,,")
        StuffPDesign("37,Pic,p275.png,LC,OK,824,757,,LC on the OK button,None,,")
        StuffPDesign("38,Pic,p280.png,LC,Mouse,686,333,,LC on the plane,None,,")
        StuffPDesign("39,Pic,p285.png,LC,Mouse,827,261,,LC on the Sketch Icon,None,,")
        StuffPDesign("40,Pic,p290.png,LC,Mouse,433,754,,LC on the small arrow,None,,")
        StuffPDesign("41,Pic,p295.png,LC,Mouse,410,713,,LC on the Ellipse Icon,None,,")
        StuffPDesign("42,Pic,p300.png,LC,Mouse,659,451,,LC on the point 0 -2.2,None,,")
        StuffPDesign("43,Pic,p305.png,LC,Mouse,659,421,,LC on the point .4 -2.2 to define the major axis,None,,")
        StuffPDesign("44,Pic,p310.png,LC,Mouse,673,449,,LC on the point 0 -2.4 to define the minor axis,None,,")
        StuffPDesign("45,Pic,p315.png,LC,Mouse,270,755,,LC on the Exit App Icon,None,,")

        ' Steps 46 to 58 sweep a rib along the spline, toggle clipping, add thickness to the
        ' inside bottom face, and recenter and rotate the view.
        StuffPDesign("46,Pic,p320.png,LC,Mouse,672,751,,LC on the Rib Icon,None,,")
        StuffPDesign("47,Pic,p325.png,LC,Mouse,616,558,,LC on the big curve to load it as our center curve,None,,")
        StuffPDesign("48,Pic,p330.png,LC,OK,821,772,,LC on the OK button,None,,")
        StuffPDesign("49,Pic,p335.png,LC,OK,721,721,,LC on the Tools Icon,None,,")
        StuffPDesign("50,Pic,p340.png,LC,Mouse,987,753,,LC on the clipping tool icon,None,,")
        StuffPDesign("51,Pic,p345.png,LC,OK,485,721,,LC on the refine tab,None,,")
        StuffPDesign("52,Pic,p350.png,LC,Mouse,692,770,,LC on the Thickness Icon,None,,")
        StuffPDesign("53,Pic,p355.png,LC,Mouse,474,579,,LC on the inside bottom face,None,,")
        StuffPDesign("54,Pic,p360.png,LC,Word,896,558,,LC in the textbox,None,,")
        StuffPDesign("55,Pic,p365.png,LC,OK,890,771,.25,Type in .25 and LC on the OK button,None,,")
        ' CENTER, ROTATE and ZOOM appear as inputs only in the view steps 56, 57, 73, 102 and 103.
        StuffPDesign("56,Pic,p370.png,CENTER,Mouse,486,607,,MC on the origin point to center it,None,,")
        ' The gif name sits in the eleventh field, Rspns, and ZoomBlock stays empty. Steps 73 and
        ' 103 use the same placement.
        StuffPDesign("57,Pic,p375.png,ROTATE,Mouse,499,340,,MH then RH and push your mouse towards the center,None,a375r.gif,")
        StuffPDesign("58,Pic,p380.png,LC,OK,314,738,,LC on the Essentials Tab,None,,")

        ' Steps 59 to 68 sketch a circle on the bottom face and pocket it .25 deep.
        StuffPDesign("59,Pic,p385.png,LC,Mouse,511,629,,LC on the bottom face,None,,")
        StuffPDesign("60,Pic,p390.png,LC,Mouse,635,562,,LC on the Sketch Icon,None,,")
        StuffPDesign("61,Pic,p395.png,LC,Mouse,433,751,,LC on the Small Arrow,None,,")
        StuffPDesign("62,Pic,p400.png,LC,Mouse,409,447,,LC on the Circle Icon,None,,")
        StuffPDesign("63,Pic,p405.png,LC,Mouse,465,443,,LC on the point 0 0 to define the circle origin,None,,")
        StuffPDesign("64,Pic,p410.png,LC,Mouse,536,444,,LC on the point 0 -1 to define the circle radius,None,,")
        StuffPDesign("65,Pic,p415.png,LC,Mouse,270,755,,LC on the Exit App Icon,None,,")
        StuffPDesign("66,Pic,p420.png,LC,Mouse,561,753,,LC on the Pocket Icon,None,,")
        StuffPDesign("67,Pic,p425.png,LC,Word,835,628,,LC in the textbox,None,,")
        StuffPDesign("68,Pic,p430.png,LC,OK,822,760,.25,Type in .25 and LC on the OK button,None,,")

        ' Steps 69 to 73 turn clipping off again and move to an iso view before a rotate step.
        StuffPDesign("69,Pic,p435.png,LC,OK,722,721,,LC on the Tools Tab,None,,")
        StuffPDesign("70,Pic,p440.png,LC,Mouse,975,752,,LC on the Clipping Icon to turn it off,None,,")
        StuffPDesign("71,Pic,p445.png,LC,OK,637,719,,LC on the View Tab,None,,")
        StuffPDesign("72,Pic,p450.png,LC,Mouse,609,770,,LC on the Iso View Icon,None,,")
        StuffPDesign("73,Pic,p455.png,ROTATE,Mouse,585,464,,MH then RH and push your mouse towards the center,None,a455r.gif,")

        ' Steps 74 to 87 switch workbench through the navigator and extract the inside wall as a
        ' surface. The spec tree is used to set the in-work object, and Page records at 79 and 83
        ' advance on a background click.
        StuffPDesign("74,Pic,p460.png,LC,Mouse,72,68,,LC on the 3D quadrent of the navigator,None,,")
        StuffPDesign("75,Pic,p465.png,LC,Mouse,155,430,,LC on the Gen Wireframe and Surfacing App,None,,")
        StuffPDesign("76,Pic,p470.png,LC,OK,744,783,,LC on the scroll bar,None,,")
        StuffPDesign("77,Pic,p475.png,LC,Mouse,816,752,,LC on the Extract Icon,None,,")
        StuffPDesign("78,Pic,p480.png,LC,Mouse,570,398,,LC on the inside wall to extract that surface from our solid,None,,")
        StuffPDesign("79,Pic,p485.png,LC,Page,825,583,,LC anywhere to continue,None,,")
        StuffPDesign("80,Pic,p490.png,LC,Mouse,33,298,,LC on the plus sign,None,,")
        StuffPDesign("81,Pic,p495.png,RC,Mouse,84,381,,RC on the Shell Feature,None,,")
        StuffPDesign("82,Pic,p500.png,LC,OK,205,570,,LC on Define Inwork Object,None,,")
        StuffPDesign("83,Pic,p505.png,LC,Page,805,293,,LC in the background to de select the shell feature,None,,")
        StuffPDesign("84,Pic,p510.png,LC,Mouse,817,752,,LC on the Extract Icon,None,,")
        StuffPDesign("85,Pic,p515.png,LC,Mouse,541,398,,LC on the inside wall,None,,")
        StuffPDesign("86,Pic,p520.png,LC,OK,808,755,,LC on the OK button,None,,")
        StuffPDesign("87,Pic,p525.png,LC,Mouse,35,486,,LC on the plus sign to see the extracted surface,None,,")

        StuffPDesign("88,Pic,p530.png,LC,Mouse,71,68,,LC on the 3D quadrent,None,,")
        ' Steps 88 to 111 return to part design, split the body with the extracted surface, open a
        ' starter file found by search, split it at the top face, and shell it.
        StuffPDesign("89,Pic,p535.png,LC,Mouse,249,433,,LC on Part Design Essentials,None,,")
        StuffPDesign("90,Pic,p540.png,RC,OK,100,298,,RC on the PartBody,None,,")
        StuffPDesign("91,Pic,p545.png,LC,OK,196,493,,LC on Define In Work Object,None,,")
        StuffPDesign("92,Pic,p550.png,LC,Mouse,717,771,,LC on the Split Icon,None,,")
        StuffPDesign("93,Pic,p555.png,LC,OK,121,566,,LC on Extract.1 in the Spec Tree,None,,")
        StuffPDesign("94,Pic,p560.png,LC,OK,889,773,,LC on the OK button,None,,")
        StuffPDesign("95,Pic,p565.png,LC,OK,638,736,,LC on the View Tab,None,,")
        StuffPDesign("96,Pic,p570.png,LC,Mouse,609,771,,LC on the Iso View,None,,")
        StuffPDesign("97,Pic,p575.png,LC,Page,837,312,,LC in the background to de select,None,,")
        StuffPDesign("98,Pic,p580.png,LC,Word,438,47,,LC in the Search textbox,None,,")
        StuffPDesign("99,Pic,p585.png,LC,OK,632,55,bottle,Type in Bottle and LC on the search Icon,None,,")
        StuffPDesign("100,Pic,p590.png,RC,OK,645,299,,RC on Water Bottle Starter ,None,,")
        StuffPDesign("101,Pic,p595.png,LC,OK,693,418,,LC on Open,None,,")
        StuffPDesign("102,Pic,p600.png,CENTER,Mouse,519,223,,MC on the top thread,None,,")
        StuffPDesign("103,Pic,p605.png,ZOOM,Mouse,796,259,,MH then RC and push your mouse up,None,a605z.gif,")
        StuffPDesign("104,Pic,p610.png,LC,OK,432,736,,LC on the Transform Tab,None,,")
        StuffPDesign("105,Pic,p615.png,LC,Mouse,718,768,,LC on the Split Icon,None,,")
        StuffPDesign("106,Pic,p620.png,LC,Mouse,596,281,,LC on the top face,None,,")
        StuffPDesign("107,Pic,p625.png,LC,Mouse,498,270,,LC on the white arrow so it keeps the lower half,None,,")
        StuffPDesign("108,Pic,p630.png,LC,OK,891,768,,LC on the OK button,None,,")
        StuffPDesign("109,Pic,p635.png,LC,OK,320,737,,LC on the Essentials Tab,None,,")
        StuffPDesign("110,Pic,p640.png,LC,Mouse,875,750,,LC on the Shell Icon,None,,")
        StuffPDesign("111,Pic,p645.png,LC,Mouse,621,270,,LC on the top face,None,,")

        ' Steps 112 to 117 fit the view, deselect, and save through the arrow menu.
        StuffPDesign("112,Pic,p650.png,LC,OK,891,771,,LC on the OK button,None,,")
        StuffPDesign("113,Pic,p655.png,LC,OK,638,720,,LC on the View Tab,None,,")
        StuffPDesign("114,Pic,p660.png,LC,Mouse,314,766,,LC on the Fit All In Icon,None,,")
        StuffPDesign("115,Pic,p665.png,LC,Page,824,394,,LC in the background to de select,None,,")
        StuffPDesign("116,Pic,p670.png,LC,Mouse,930,52,,LC on the Arrow,None,,")
        StuffPDesign("117,Pic,p675.png,LC,OK,827,90,,LC on Save,None,,")

        StuffPDesign("118,Pic,p680.png,LC,Page,835,419,,LC anywhere to continue,None,,")

        ' This closing record is the only one with command Button and input NONE together. After
        ' it, PdesignClockCnt holds 120, which is the record count.
        StuffPDesign("119,Pic,End Simulation.jpg,NONE,Button,1100,1100,,End of Module,None,")
    End Sub

End Module
