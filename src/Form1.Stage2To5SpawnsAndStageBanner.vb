' Schedules enemy spawns for stages 2 to 5 and draws an animated stage-number banner for stages 1
' to 4. Each stage method compares the shared tick counter m_GameTime with fixed values and, on a
' match, calls PutTeki1_1p with an index, an x, a y and two more numbers. m_Back_No decides which
' stage method acts and which banner row is drawn. FieldWidth, FieldHeight and WG position every
' spawn and the banner. The tests are equalities, so a spawn happens only if the counter takes
' that exact value on a tick when the method runs. The banner runs from 461 to 610, which overlaps
' the first spawns at 600 by ten ticks.
Option Strict Off
Option Explicit On

Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Stage 2 schedule. Every check is an exact equality on m_GameTime, so each call runs on one
    ''' tick only and the order of the lines does not matter. For example, index 11 at 1080 is
    ''' written before indices 14 and 15 at 1050 but still fires after them. First arguments are 0
    ''' to 53 plus 56, each used once. Every call passes 4,4 except index 1 (5,5) and index 56
    ''' (2,2).
    ''' </summary>
    Sub Put_GameNo02()

        ' The guard lets a caller invoke every stage method on any tick. When m_Back_No is not 2,
        ' this method does nothing.
        If m_Back_No = 2 Then
            ' Since "/" always gives a Double, (FieldWidth - 30) / 2 centres a 30-wide span in FieldWidth
            ' and can carry a half. For example, FieldWidth = 271 gives 120.5. WG then shifts the
            ' whole pattern sideways.
            If m_GameTime = 600 Then PutTeki1_1p(0, (FieldWidth - 30) / 2 + WG, -300, 4, 4)
            If m_GameTime = 640 Then PutTeki1_1p(3, (FieldWidth - 30) / 2 + WG - 90, -300, 4, 4)
            If m_GameTime = 680 Then PutTeki1_1p(4, (FieldWidth - 30) / 2 + WG + 90, -300, 4, 4)
            If m_GameTime = 720 Then PutTeki1_1p(1, (FieldWidth - 30) / 2 + WG + 45, -300, 5, 5)
            ' Relative to the +45 anchor, the pair at 740 sits at centre - 85 and centre + 175.
            ' The pair at 800 widens to centre - 165 and centre + 255. Both offsets are measured
            ' from the centre plus WG.
            If m_GameTime = 740 Then PutTeki1_1p(5, (FieldWidth - 30) / 2 + WG + 45 - 130, -300, 4, 4)
            If m_GameTime = 740 Then PutTeki1_1p(6, (FieldWidth - 30) / 2 + WG + 45 + 130, -300, 4, 4)
            If m_GameTime = 800 Then PutTeki1_1p(7, (FieldWidth - 30) / 2 + WG + 45 - 210, -300, 4, 4)
            If m_GameTime = 800 Then PutTeki1_1p(8, (FieldWidth - 30) / 2 + WG + 45 + 210, -300, 4, 4)
            If m_GameTime = 900 Then PutTeki1_1p(2, (FieldWidth - 30) / 2 + WG - 60, -300, 4, 4)
            If m_GameTime = 950 Then PutTeki1_1p(9, (FieldWidth - 30) / 2 + WG - 60 - 100, -300, 4, 4)
            If m_GameTime = 1000 Then PutTeki1_1p(10, (FieldWidth - 30) / 2 + WG - 60 + 100, -300, 4, 4)
            ' This builds three rows around centre - 80. At 1050, 1150 and 1250 a pair appears at
            ' ±170, which is centre - 250 and centre + 90. The middle enemy of each row follows 30
            ' ticks later, at 1080, 1180 and 1280.
            If m_GameTime = 1080 Then PutTeki1_1p(11, (FieldWidth - 30) / 2 + WG - 80, -300, 4, 4)
            If m_GameTime = 1050 Then PutTeki1_1p(14, (FieldWidth - 30) / 2 + WG - 80 - 170, -300, 4, 4)
            If m_GameTime = 1050 Then PutTeki1_1p(15, (FieldWidth - 30) / 2 + WG - 80 + 170, -300, 4, 4)
            If m_GameTime = 1180 Then PutTeki1_1p(12, (FieldWidth - 30) / 2 + WG - 80, -300, 4, 4)
            If m_GameTime = 1150 Then PutTeki1_1p(16, (FieldWidth - 30) / 2 + WG - 80 - 170, -300, 4, 4)
            If m_GameTime = 1150 Then PutTeki1_1p(17, (FieldWidth - 30) / 2 + WG - 80 + 170, -300, 4, 4)
            If m_GameTime = 1280 Then PutTeki1_1p(13, (FieldWidth - 30) / 2 + WG - 80, -300, 4, 4)
            If m_GameTime = 1250 Then PutTeki1_1p(18, (FieldWidth - 30) / 2 + WG - 80 - 170, -300, 4, 4)
            If m_GameTime = 1250 Then PutTeki1_1p(19, (FieldWidth - 30) / 2 + WG - 80 + 170, -300, 4, 4)

            ' Two side columns 380 left and right of centre, starting from FieldHeight - 300 rather
            ' than -300. One pair fires every 70 ticks from 1300 to 1580.
            If m_GameTime = 1300 Then PutTeki1_1p(20, (FieldWidth - 30) / 2 - 380 + WG, FieldHeight - 300, 4, 4)
            ' With FieldWidth = 640 the centre term is 305. The left column (indices 20 to 24)
            ' then spawns at x = -75 + WG and the right column (25 to 29) at 685 + WG.
            If m_GameTime = 1370 Then PutTeki1_1p(21, (FieldWidth - 30) / 2 - 380 + WG, FieldHeight - 300, 4, 4)
            If m_GameTime = 1440 Then PutTeki1_1p(22, (FieldWidth - 30) / 2 - 380 + WG, FieldHeight - 300, 4, 4)
            If m_GameTime = 1510 Then PutTeki1_1p(23, (FieldWidth - 30) / 2 - 380 + WG, FieldHeight - 300, 4, 4)
            If m_GameTime = 1580 Then PutTeki1_1p(24, (FieldWidth - 30) / 2 - 380 + WG, FieldHeight - 300, 4, 4)
            If m_GameTime = 1300 Then PutTeki1_1p(25, (FieldWidth - 30) / 2 + 380 + WG, FieldHeight - 300, 4, 4)
            If m_GameTime = 1370 Then PutTeki1_1p(26, (FieldWidth - 30) / 2 + 380 + WG, FieldHeight - 300, 4, 4)
            If m_GameTime = 1440 Then PutTeki1_1p(27, (FieldWidth - 30) / 2 + 380 + WG, FieldHeight - 300, 4, 4)
            If m_GameTime = 1510 Then PutTeki1_1p(28, (FieldWidth - 30) / 2 + 380 + WG, FieldHeight - 300, 4, 4)
            If m_GameTime = 1580 Then PutTeki1_1p(29, (FieldWidth - 30) / 2 + 380 + WG, FieldHeight - 300, 4, 4)

            ' This is a single column anchored at centre - 80 and y = -400. The gaps are 150 ticks
            ' up to 2050, 100 up to 2350, then 150 to 2500. From 2500 to 3380 the gap is a steady
            ' 220, and the x offset runs 0, -100, +100, -70, 0.
            If m_GameTime = 1600 Then PutTeki1_1p(30, (FieldWidth - 30) / 2 - 80 + WG, -400, 4, 4)
            If m_GameTime = 1750 Then PutTeki1_1p(31, (FieldWidth - 30) / 2 - 80 - 100 + WG, -400, 4, 4)
            If m_GameTime = 1900 Then PutTeki1_1p(32, (FieldWidth - 30) / 2 - 80 + 100 + WG, -400, 4, 4)
            If m_GameTime = 2050 Then PutTeki1_1p(33, (FieldWidth - 30) / 2 - 80 + WG, -400, 4, 4)
            If m_GameTime = 2150 Then PutTeki1_1p(34, (FieldWidth - 30) / 2 - 80 - 100 + WG, -400, 4, 4)
            If m_GameTime = 2150 Then PutTeki1_1p(35, (FieldWidth - 30) / 2 - 80 + 100 + WG, -400, 4, 4)
            If m_GameTime = 2250 Then PutTeki1_1p(36, (FieldWidth - 30) / 2 - 80 - 170 + WG, -400, 4, 4)
            If m_GameTime = 2250 Then PutTeki1_1p(37, (FieldWidth - 30) / 2 - 80 + 170 + WG, -400, 4, 4)
            If m_GameTime = 2350 Then PutTeki1_1p(38, (FieldWidth - 30) / 2 - 80 + WG, -400, 4, 4)
            If m_GameTime = 2500 Then PutTeki1_1p(39, (FieldWidth - 30) / 2 - 80 + WG, -400, 4, 4)
            If m_GameTime = 2720 Then PutTeki1_1p(40, (FieldWidth - 30) / 2 - 80 - 100 + WG, -400, 4, 4)
            If m_GameTime = 2940 Then PutTeki1_1p(41, (FieldWidth - 30) / 2 - 80 + 100 + WG, -400, 4, 4)
            If m_GameTime = 3160 Then PutTeki1_1p(42, (FieldWidth - 30) / 2 - 80 - 70 + WG, -400, 4, 4)
            If m_GameTime = 3380 Then PutTeki1_1p(43, (FieldWidth - 30) / 2 - 80 + WG, -400, 4, 4)

            ' This repeats the side columns at FieldHeight - 400, from 3300 to 3580. It overlaps the
            ' single spawns at 3380 and 3460.
            If m_GameTime = 3300 Then PutTeki1_1p(44, (FieldWidth - 30) / 2 - 380 + WG, FieldHeight - 400, 4, 4)
            If m_GameTime = 3370 Then PutTeki1_1p(45, (FieldWidth - 30) / 2 - 380 + WG, FieldHeight - 400, 4, 4)
            If m_GameTime = 3440 Then PutTeki1_1p(46, (FieldWidth - 30) / 2 - 380 + WG, FieldHeight - 400, 4, 4)
            If m_GameTime = 3510 Then PutTeki1_1p(47, (FieldWidth - 30) / 2 - 380 + WG, FieldHeight - 400, 4, 4)
            If m_GameTime = 3580 Then PutTeki1_1p(48, (FieldWidth - 30) / 2 - 380 + WG, FieldHeight - 400, 4, 4)
            If m_GameTime = 3300 Then PutTeki1_1p(49, (FieldWidth - 30) / 2 + 380 + WG, FieldHeight - 400, 4, 4)
            If m_GameTime = 3370 Then PutTeki1_1p(50, (FieldWidth - 30) / 2 + 380 + WG, FieldHeight - 400, 4, 4)
            If m_GameTime = 3440 Then PutTeki1_1p(51, (FieldWidth - 30) / 2 + 380 + WG, FieldHeight - 400, 4, 4)
            If m_GameTime = 3510 Then PutTeki1_1p(52, (FieldWidth - 30) / 2 + 380 + WG, FieldHeight - 400, 4, 4)
            If m_GameTime = 3580 Then PutTeki1_1p(53, (FieldWidth - 30) / 2 + 380 + WG, FieldHeight - 400, 4, 4)

            ' Index 56 is the only call here with 2,2, and it sits at centre + 110 rather than on
            ' the centre - 80 anchor. It is not the last spawn in time, because the side columns
            ' continue to 3580.
            If m_GameTime = 3460 Then PutTeki1_1p(56, (FieldWidth - 30) / 2 + WG + 110, -300, 2, 2)

        End If

    End Sub

    ''' <summary>
    ''' Stage 3 uses every index from 0 to 56 exactly once. The opening triplet is a centre spawn
    ''' followed 40 ticks later by a ±190 pair. It repeats at 600, 700 and 800, and again at 1900.
    ''' From 1350 on, several enemies in a group share one tick but start at different y values.
    ''' </summary>
    Sub Put_GameNo03()
        If m_Back_No = 3 Then

            If m_GameTime = 600 Then PutTeki1_1p(0, (FieldWidth - 30) / 2 + WG, -300, 4, 4)
            If m_GameTime = 640 Then PutTeki1_1p(1, (FieldWidth - 30) / 2 + WG - 190, -300, 4, 4)
            If m_GameTime = 640 Then PutTeki1_1p(2, (FieldWidth - 30) / 2 + WG + 190, -300, 4, 4)

            If m_GameTime = 700 Then PutTeki1_1p(3, (FieldWidth - 30) / 2 + WG, -300, 4, 4)
            If m_GameTime = 740 Then PutTeki1_1p(4, (FieldWidth - 30) / 2 + WG - 190, -300, 4, 4)
            If m_GameTime = 740 Then PutTeki1_1p(5, (FieldWidth - 30) / 2 + WG + 190, -300, 4, 4)

            If m_GameTime = 800 Then PutTeki1_1p(6, (FieldWidth - 30) / 2 + WG, -300, 4, 4)
            If m_GameTime = 840 Then PutTeki1_1p(7, (FieldWidth - 30) / 2 + WG - 190, -300, 4, 4)
            If m_GameTime = 840 Then PutTeki1_1p(8, (FieldWidth - 30) / 2 + WG + 190, -300, 4, 4)

            ' A centre spawn at 900 and another at 950 are followed by widening pairs: ±170 at
            ' 1000 and ±210 at 1050. The stretch from 1150 to 1250 repeats this shape with ±160
            ' and ±200.
            If m_GameTime = 900 Then PutTeki1_1p(9, (FieldWidth - 30) / 2 + WG, -300, 4, 4)
            If m_GameTime = 950 Then PutTeki1_1p(10, (FieldWidth - 30) / 2 + WG, -300, 4, 4)
            If m_GameTime = 1000 Then PutTeki1_1p(11, (FieldWidth - 30) / 2 + WG - 170, -300, 4, 4)
            If m_GameTime = 1000 Then PutTeki1_1p(12, (FieldWidth - 30) / 2 + WG + 170, -300, 4, 4)
            If m_GameTime = 1050 Then PutTeki1_1p(13, (FieldWidth - 30) / 2 + WG - 210, -300, 4, 4)
            If m_GameTime = 1050 Then PutTeki1_1p(14, (FieldWidth - 30) / 2 + WG + 210, -300, 4, 4)

            If m_GameTime = 1150 Then PutTeki1_1p(15, (FieldWidth - 30) / 2 + WG, -300, 4, 4)
            If m_GameTime = 1200 Then PutTeki1_1p(16, (FieldWidth - 30) / 2 + WG - 160, -300, 4, 4)
            If m_GameTime = 1200 Then PutTeki1_1p(17, (FieldWidth - 30) / 2 + WG + 160, -300, 4, 4)
            If m_GameTime = 1250 Then PutTeki1_1p(18, (FieldWidth - 30) / 2 + WG - 200, -300, 4, 4)
            If m_GameTime = 1250 Then PutTeki1_1p(19, (FieldWidth - 30) / 2 + WG + 200, -300, 4, 4)

            If m_GameTime = 1350 Then PutTeki1_1p(20, (FieldWidth - 30) / 2 + WG, -300, 4, 4)
            ' The flankers start at y -150, which is 150 greater than the lead's -300, and sit 150
            ' to either side of it. At 1500 and 1650 the lead moves to centre - 130 and centre +
            ' 130, and the flankers keep their 150 offset from the lead.
            If m_GameTime = 1350 Then PutTeki1_1p(24, (FieldWidth - 30) / 2 + WG - 150, -150, 4, 4)
            If m_GameTime = 1350 Then PutTeki1_1p(25, (FieldWidth - 30) / 2 + WG + 150, -150, 4, 4)

            If m_GameTime = 1500 Then PutTeki1_1p(21, (FieldWidth - 30) / 2 + WG - 130, -300, 4, 4)
            If m_GameTime = 1500 Then PutTeki1_1p(26, (FieldWidth - 30) / 2 + WG - 130 - 150, -150, 4, 4)
            If m_GameTime = 1500 Then PutTeki1_1p(27, (FieldWidth - 30) / 2 + WG - 130 + 150, -150, 4, 4)

            If m_GameTime = 1650 Then PutTeki1_1p(22, (FieldWidth - 30) / 2 + WG + 130, -300, 4, 4)
            If m_GameTime = 1650 Then PutTeki1_1p(28, (FieldWidth - 30) / 2 + WG + 130 - 150, -150, 4, 4)
            If m_GameTime = 1650 Then PutTeki1_1p(29, (FieldWidth - 30) / 2 + WG + 130 + 150, -150, 4, 4)

            If m_GameTime = 1800 Then PutTeki1_1p(23, (FieldWidth - 30) / 2 + WG, -300, 4, 4)
            If m_GameTime = 1800 Then PutTeki1_1p(30, (FieldWidth - 30) / 2 + WG - 140, -150, 4, 4)
            If m_GameTime = 1800 Then PutTeki1_1p(31, (FieldWidth - 30) / 2 + WG + 140, -150, 4, 4)
            ' At 1800 an outer pair at ±230 and y -70 is added, giving five enemies on one tick.
            ' Their y rises from -300 at the middle to -150 and then -70 toward the edges, and the
            ' inner flankers narrow to ±140.
            If m_GameTime = 1800 Then PutTeki1_1p(32, (FieldWidth - 30) / 2 + WG - 230, -70, 4, 4)
            If m_GameTime = 1800 Then PutTeki1_1p(33, (FieldWidth - 30) / 2 + WG + 230, -70, 4, 4)

            If m_GameTime = 1900 Then PutTeki1_1p(34, (FieldWidth - 30) / 2 + WG, -300, 4, 4)
            If m_GameTime = 1940 Then PutTeki1_1p(35, (FieldWidth - 30) / 2 + WG - 190, -300, 4, 4)
            If m_GameTime = 1940 Then PutTeki1_1p(36, (FieldWidth - 30) / 2 + WG + 190, -300, 4, 4)

            ' From 2000 to 2160 the triplets come every 40 ticks. The run ends with a lone centre
            ' spawn at 2160 (index 43).
            If m_GameTime = 2000 Then PutTeki1_1p(37, (FieldWidth - 30) / 2 + WG, -300, 4, 4)
            If m_GameTime = 2040 Then PutTeki1_1p(38, (FieldWidth - 30) / 2 + WG - 220, -300, 4, 4)
            If m_GameTime = 2040 Then PutTeki1_1p(39, (FieldWidth - 30) / 2 + WG + 220, -300, 4, 4)

            If m_GameTime = 2080 Then PutTeki1_1p(40, (FieldWidth - 30) / 2 + WG, -300, 4, 4)
            If m_GameTime = 2120 Then PutTeki1_1p(41, (FieldWidth - 30) / 2 + WG - 170, -300, 4, 4)
            If m_GameTime = 2120 Then PutTeki1_1p(42, (FieldWidth - 30) / 2 + WG + 170, -300, 4, 4)
            If m_GameTime = 2160 Then PutTeki1_1p(43, (FieldWidth - 30) / 2 + WG, -300, 4, 4)

            ' Each group has a lead at y -400 and flankers at ±214 and y -240, which is 160
            ' greater. Across the groups at 2300, 2500, 2700 and 2950, the lead's offset is -80,
            ' +80, 0 and 0. The gaps between groups are 200, 200 and 250 ticks.
            If m_GameTime = 2300 Then PutTeki1_1p(44, (FieldWidth - 30) / 2 + WG - 80, -400, 4, 4)
            If m_GameTime = 2300 Then PutTeki1_1p(47, (FieldWidth - 30) / 2 + WG - 80 - 214, -240, 4, 4)
            If m_GameTime = 2300 Then PutTeki1_1p(48, (FieldWidth - 30) / 2 + WG - 80 + 214, -240, 4, 4)

            If m_GameTime = 2500 Then PutTeki1_1p(45, (FieldWidth - 30) / 2 + WG + 80, -400, 4, 4)
            If m_GameTime = 2500 Then PutTeki1_1p(49, (FieldWidth - 30) / 2 + WG + 80 - 214, -240, 4, 4)
            If m_GameTime = 2500 Then PutTeki1_1p(50, (FieldWidth - 30) / 2 + WG + 80 + 214, -240, 4, 4)

            If m_GameTime = 2700 Then PutTeki1_1p(46, (FieldWidth - 30) / 2 + WG, -400, 4, 4)
            If m_GameTime = 2700 Then PutTeki1_1p(51, (FieldWidth - 30) / 2 + WG - 214, -240, 4, 4)
            If m_GameTime = 2700 Then PutTeki1_1p(52, (FieldWidth - 30) / 2 + WG + 214, -240, 4, 4)

            If m_GameTime = 2950 Then PutTeki1_1p(53, (FieldWidth - 30) / 2 + WG, -400, 4, 4)
            If m_GameTime = 2950 Then PutTeki1_1p(54, (FieldWidth - 30) / 2 + WG - 214, -240, 4, 4)
            If m_GameTime = 2950 Then PutTeki1_1p(55, (FieldWidth - 30) / 2 + WG + 214, -240, 4, 4)

            ' Index 56 comes last, 250 ticks after the final group. It is the only call in this
            ' method with 1,1.
            If m_GameTime = 3200 Then PutTeki1_1p(56, (FieldWidth - 30) / 2 + WG, -300, 1, 1)

        End If
    End Sub

    ''' <summary>
    ''' Stage 4 uses indices 0 to 41 once each, plus 56. It opens with a centre spawn, then a ±140
    ''' pair 40 ticks later, then another centre spawn at 680.
    ''' </summary>
    Sub Put_GameNo04()
        If m_Back_No = 4 Then

            If m_GameTime = 600 Then PutTeki1_1p(0, (FieldWidth - 30) / 2 + WG, -300, 4, 4)
            If m_GameTime = 640 Then PutTeki1_1p(1, (FieldWidth - 30) / 2 + WG - 140, -300, 4, 4)
            If m_GameTime = 640 Then PutTeki1_1p(2, (FieldWidth - 30) / 2 + WG + 140, -300, 4, 4)

            If m_GameTime = 680 Then PutTeki1_1p(3, (FieldWidth - 30) / 2 + WG, -300, 4, 4)

            ' This places a five-enemy formation on one tick: the lead at y -300, an inner pair at
            ' ±86 and y -202, and an outer pair at ±146 and y -150. The groups at 920, 1040 and
            ' 1160 shift every x by -100, +100 and -40 while keeping the y values. Leads use
            ' indices 4 to 7, inner pairs 8 to 15 and outer pairs 16 to 23.
            If m_GameTime = 800 Then
                PutTeki1_1p(4, (FieldWidth - 30) / 2 + WG, -300, 4, 4)
                PutTeki1_1p(8, (FieldWidth - 30) / 2 + WG - 86, -300 + 98, 4, 4)
                PutTeki1_1p(9, (FieldWidth - 30) / 2 + WG + 86, -300 + 98, 4, 4)
                PutTeki1_1p(16, (FieldWidth - 30) / 2 + WG - 146, -300 + 150, 4, 4)
                PutTeki1_1p(17, (FieldWidth - 30) / 2 + WG + 146, -300 + 150, 4, 4)
            End If
            If m_GameTime = 920 Then
                PutTeki1_1p(5, (FieldWidth - 30) / 2 + WG - 100, -300, 4, 4)
                PutTeki1_1p(10, (FieldWidth - 30) / 2 + WG - 86 - 100, -300 + 98, 4, 4)
                PutTeki1_1p(11, (FieldWidth - 30) / 2 + WG + 86 - 100, -300 + 98, 4, 4)
                PutTeki1_1p(18, (FieldWidth - 30) / 2 + WG - 146 - 100, -300 + 150, 4, 4)
                PutTeki1_1p(19, (FieldWidth - 30) / 2 + WG + 146 - 100, -300 + 150, 4, 4)
            End If
            If m_GameTime = 1040 Then
                PutTeki1_1p(6, (FieldWidth - 30) / 2 + WG + 100, -300, 4, 4)
                PutTeki1_1p(12, (FieldWidth - 30) / 2 + WG - 86 + 100, -300 + 98, 4, 4)
                PutTeki1_1p(13, (FieldWidth - 30) / 2 + WG + 86 + 100, -300 + 98, 4, 4)
                PutTeki1_1p(20, (FieldWidth - 30) / 2 + WG - 146 + 100, -300 + 150, 4, 4)
                PutTeki1_1p(21, (FieldWidth - 30) / 2 + WG + 146 + 100, -300 + 150, 4, 4)
            End If

            If m_GameTime = 1160 Then
                PutTeki1_1p(7, (FieldWidth - 30) / 2 + WG - 40, -300, 4, 4)
                PutTeki1_1p(14, (FieldWidth - 30) / 2 + WG - 86 - 40, -300 + 98, 4, 4)
                PutTeki1_1p(15, (FieldWidth - 30) / 2 + WG + 86 - 40, -300 + 98, 4, 4)
                PutTeki1_1p(22, (FieldWidth - 30) / 2 + WG - 146 - 40, -300 + 150, 4, 4)
                PutTeki1_1p(23, (FieldWidth - 30) / 2 + WG + 146 - 40, -300 + 150, 4, 4)
            End If

            If m_GameTime = 1280 Then PutTeki1_1p(24, (FieldWidth - 30) / 2 + WG, -300, 4, 4)

            ' Single spawns come every 120 ticks from 1280 to 1760, with offsets 0, -120, +120,
            ' -60 and +60. From 1960 the gap becomes 200 ticks and y moves to -400. The offsets
            ' then run 0, -130, +130, -70, +70, -30, +30, -30.
            If m_GameTime = 1400 Then PutTeki1_1p(25, (FieldWidth - 30) / 2 + WG - 120, -300, 4, 4)
            If m_GameTime = 1520 Then PutTeki1_1p(26, (FieldWidth - 30) / 2 + WG + 120, -300, 4, 4)
            If m_GameTime = 1640 Then PutTeki1_1p(27, (FieldWidth - 30) / 2 + WG - 60, -300, 4, 4)
            If m_GameTime = 1760 Then PutTeki1_1p(28, (FieldWidth - 30) / 2 + WG + 60, -300, 4, 4)

            If m_GameTime = 1960 Then PutTeki1_1p(29, (FieldWidth - 30) / 2 + WG, -400, 4, 4)
            If m_GameTime = 2160 Then PutTeki1_1p(30, (FieldWidth - 30) / 2 + WG - 130, -400, 4, 4)
            If m_GameTime = 2360 Then PutTeki1_1p(31, (FieldWidth - 30) / 2 + WG + 130, -400, 4, 4)
            If m_GameTime = 2560 Then PutTeki1_1p(32, (FieldWidth - 30) / 2 + WG - 70, -400, 4, 4)
            If m_GameTime = 2760 Then PutTeki1_1p(33, (FieldWidth - 30) / 2 + WG + 70, -400, 4, 4)
            If m_GameTime = 2960 Then PutTeki1_1p(34, (FieldWidth - 30) / 2 + WG - 30, -400, 4, 4)
            If m_GameTime = 3160 Then PutTeki1_1p(35, (FieldWidth - 30) / 2 + WG + 30, -400, 4, 4)
            If m_GameTime = 3360 Then PutTeki1_1p(36, (FieldWidth - 30) / 2 + WG - 30, -400, 4, 4)

            ' This final formation starts from a lead at y -400. One pair sits at ±206 and y -346.
            ' The outer pair sits at ±259 and y -129, which is 271 greater in y than the lead.
            If m_GameTime = 3560 Then
                PutTeki1_1p(37, (FieldWidth - 30) / 2 + WG, -400, 4, 4)
                PutTeki1_1p(38, (FieldWidth - 30) / 2 + WG - 206, -400 + 54, 4, 4)
                PutTeki1_1p(39, (FieldWidth - 30) / 2 + WG + 206, -400 + 54, 4, 4)
                PutTeki1_1p(40, (FieldWidth - 30) / 2 + WG - 259, -400 + 271, 4, 4)
                PutTeki1_1p(41, (FieldWidth - 30) / 2 + WG + 259, -400 + 271, 4, 4)
            End If

            ' Index 56, with 1,1, comes 140 ticks after that formation.
            If m_GameTime = 3700 Then PutTeki1_1p(56, (FieldWidth - 30) / 2 + WG, -400, 1, 1)

        End If

    End Sub

    ''' <summary>
    ''' Stage 5 has only four spawns, 1000 ticks apart starting at 1330. All of them sit at centre +
    ''' WG, y -510, with 2,2, and they use indices 53 to 56. Nothing is placed before 1330.
    ''' </summary>
    Sub Put_GameNo05()
        If m_Back_No = 5 Then
            If m_GameTime = 1330 Then PutTeki1_1p(53, (FieldWidth - 30) / 2 + WG, -300 - 210, 2, 2)
            If m_GameTime = 2330 Then PutTeki1_1p(54, (FieldWidth - 30) / 2 + WG, -300 - 210, 2, 2)
            If m_GameTime = 3330 Then PutTeki1_1p(55, (FieldWidth - 30) / 2 + WG, -300 - 210, 2, 2)
            If m_GameTime = 4330 Then PutTeki1_1p(56, (FieldWidth - 30) / 2 + WG, -300 - 210, 2, 2)
        End If

    End Sub

    ''' <summary>
    ''' Draws onto the caller's bitmap, and the Graphics object is released when the Using block
    ''' ends. The source rectangle takes the 240×80 band at y = 80 * (m_Back_No - 1). For example,
    ''' stage 3 reads y 160 to 240, so the image needs to be at least 320 pixels tall for stage 4.
    ''' Nothing is drawn when m_Back_No is outside 1 to 4 or m_GameTime is outside 461 to 610.
    ''' </summary>
    Sub DisplayStageNo1_1_1(ByVal CanvasWork As Bitmap)
        If m_Back_No >= 1 And m_Back_No <= 4 Then
            Using gWork As Graphics = Graphics.FromImage(CanvasWork)
            ' With k = m_GameTime - 461 (0 to 39), the size is 6k by 2k, centred on (320 + WG,
            ' 360). At k = 39 that gives 234×78. That centre matches the hold position only
            ' when FieldWidth is 640 and FieldHeight is 720.
            If m_GameTime >= 461 And m_GameTime <= 500 Then gWork.DrawImage(PicText_StageNo_1_1.Image, New Rectangle(New Point(320 + WG - 3 * (m_GameTime - 461), 360 - (m_GameTime - 461)), New Size(6 * (m_GameTime - 461), 2 * (m_GameTime - 461))), New Rectangle(New Point(0, 80 * (m_Back_No - 1)), New Size(240, 80)), GraphicsUnit.Pixel)
            ' Full 240×80, centred in a FieldWidth by FieldHeight area. Under Option Strict Off the Double
            ' result is rounded to even when converted for Point. For example, FieldWidth = 271
            ' gives 15.5 plus WG, which lands on 16 plus WG.
            If m_GameTime >= 501 And m_GameTime <= 570 Then gWork.DrawImage(PicText_StageNo_1_1.Image, New Rectangle(New Point((FieldWidth - 240) / 2 + WG, (FieldHeight - 80) / 2), New Size(240, 80)), New Rectangle(New Point(0, 80 * (m_Back_No - 1)), New Size(240, 80)), GraphicsUnit.Pixel)
            ' With k = m_GameTime - 571 (0 to 39), the size is 240 - 6k by 80 - 2k. The corner
            ' moves right 3k and down k, so the centre stays on the hold position. At k = 39 the
            ' banner is 6×2, and from tick 611 nothing is drawn. The three windows meet at 500/501
            ' and 570/571, so exactly one draw runs on each tick from 461 to 610.
            If m_GameTime >= 571 And m_GameTime <= 610 Then gWork.DrawImage(PicText_StageNo_1_1.Image, New Rectangle(New Point((FieldWidth - 240) / 2 + WG + 3 * (m_GameTime - 571), (FieldHeight - 80) / 2 + (m_GameTime - 571)), New Size(240 - 6 * (m_GameTime - 571), 80 - 2 * (m_GameTime - 571))), New Rectangle(New Point(0, 80 * (m_Back_No - 1)), New Size(240, 80)), GraphicsUnit.Pixel)
            End Using
        End If
    End Sub

End Class
