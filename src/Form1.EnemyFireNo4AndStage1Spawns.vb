Option Strict Off
Option Explicit On

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Each pattern runs its Set calls for every qualifying slot first, then its Move call. Bullets
	''' fired in a call therefore also move in that call. Slot ranges overlap (35 is in most
	''' patterns), so one enemy can fire several patterns in the same call.
	''' </summary>
	Public Sub Put_Teki1_1_Tama_No4()
		' The one counter i serves every loop below. Each For sets it again, so no value carries
		' from one pattern group to the next.
		Dim i As Integer
		
		' Every Set and every Move call in this method is inside this test. On any other stage
		' this method neither fires nor advances bullets of these patterns, even if some are still
		' on screen from an earlier stage 4 call.
		If m_Back_No = 4 Then
			
			' First group, the V18 C pattern: slots 0 to 3, then 35 to 41, then 56, which is 12
			' slots in ascending order. Example with FieldHeight = 600: an enemy in slot 2 at Py
			' 450 fires at every game time from 200 through 5200. At Py 520 it does not fire,
			' because 520 > 500.
			For i = 0 To 3
				' VB's And does not short-circuit, so the array reads happen even outside the time
				' window. An index past the array bounds throws whatever m_GameTime is. Both range
				' ends are inclusive: 200 <= m_GameTime <= 5200 and 100 <= Py <= FieldHeight - 100.
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    ' Set is given only the slot index. The time and position tests stay here, so
                    ' Set runs only for slots that passed them on this call.
                    Call SetTeki1_1_V18_108_En_C_Val0_0_0(i)
                End If
			Next i
			
			' Slots 4 to 34 never fire this pattern. A slot range needs its own loop, because the
			' condition is repeated inside each loop rather than shared.
			For i = 35 To 41
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V18_108_En_C_Val0_0_0(i)
                End If
			Next i
			
			' This body runs once, with i = 56. Widening the bounds would add slots to this
			' pattern without touching the condition.
			For i = 56 To 56
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V18_108_En_C_Val0_0_0(i)
                End If
			Next i
			
            ' No time or position check guards the Move calls, so bullets fired before time 5200
            ' still move after it.
            Call MoveTeki1_1_V18_108_En_C_Val0_0_0()

            ' Slots 24 to 36 and 56 fire the Val0 L/R pair. Example with WG = 0, FieldWidth = 640
            ' and FieldHeight = 600: Px must be in 80..530 and Py in 200..700.
            For i = 24 To 36
                ' The L/R patterns also need a horizontal window, Px from 80 + WG to FieldWidth - 110 +
                ' WG. Their Py window runs from 200 to FieldHeight + 100, so slots past FieldHeight can still
                ' fire.
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= FieldWidth - 110 + WG And ch_Teki1_1_Py(i) >= 200 And ch_Teki1_1_Py(i) <= FieldHeight + 100 Then
                    ' L and R are always set together for the same slot, and their movers run as a
                    ' pair afterwards.
                    Call SetTeki1_1_V18_108_En_L_Val0_0_0(i)
                    Call SetTeki1_1_V18_108_En_R_Val0_0_0(i)
                End If
			Next i
			
			' Slot 56 gets the same horizontal and vertical windows as slots 24 to 36 above.
			For i = 56 To 56
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= FieldWidth - 110 + WG And ch_Teki1_1_Py(i) >= 200 And ch_Teki1_1_Py(i) <= FieldHeight + 100 Then
                    Call SetTeki1_1_V18_108_En_L_Val0_0_0(i)
                    Call SetTeki1_1_V18_108_En_R_Val0_0_0(i)
                End If
			Next i
			
            ' L's mover runs before R's, and both run only after every Set call of this group.
            Call MoveTeki1_1_V18_108_En_L_Val0_0_0()
            Call MoveTeki1_1_V18_108_En_R_Val0_0_0()
			
			' Only slots 35 and 56 fire the Val1 L/R pair. Example with FieldHeight = 600: Py must
			' be 280..500. A slot at Py 250 still fires the Val0 pair above (200..700) but not
			' this one.
			For i = 35 To 35
				' This pair uses a narrower vertical window than the one above: Py from 280 to
				' FieldHeight - 100 instead of 200 to FieldHeight + 100.
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= FieldWidth - 110 + WG And ch_Teki1_1_Py(i) >= 280 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V18_108_En_L_Val1_0_0(i)
                    Call SetTeki1_1_V18_108_En_R_Val1_0_0(i)
                End If
			Next i
			
			For i = 56 To 56
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Px(i) >= 80 + WG And ch_Teki1_1_Px(i) <= FieldWidth - 110 + WG And ch_Teki1_1_Py(i) >= 280 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V18_108_En_L_Val1_0_0(i)
                    Call SetTeki1_1_V18_108_En_R_Val1_0_0(i)
                End If
			Next i
			
            Call MoveTeki1_1_V18_108_En_L_Val1_0_0()
            Call MoveTeki1_1_V18_108_En_R_Val1_0_0()

            ' This is the widest range in the method. Every slot from 0 to 41 is tried, plus 56 in
            ' the next loop, so C_V1 can be fired by 43 slots in one call.
            For i = 0 To 41
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V1_Val0_0_0(i)
                End If
            Next i
			
			For i = 56 To 56
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V1_Val0_0_0(i)
                End If
			Next i

			' C_V1 bullets advance once per call, after all 43 candidate slots have had their
			' chance to fire.
			Call MoveTeki1_1_C_V1_Val0_0_0()
			
			' C_V2 has five variants, Val0 to Val4, each with a smaller slot set. Val0 uses 0-3,
			' 24-41 and 56. Val1 uses 24-37 and 56. Val2 uses 24-36 and 56. Val3 uses 35-36. Val4
			' uses 35 alone. Each variant's mover runs straight after that variant's own Set
			' loops.
			For i = 0 To 3
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val0_0_0(i)
                End If
			Next i
			
			' Slots 24 to 41 cover all of the 35-41 run used by V18 C, plus 24 to 34.
			For i = 24 To 41
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val0_0_0(i)
                End If
			Next i
			
			For i = 56 To 56
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val0_0_0(i)
                End If
			Next i
			
			Call MoveTeki1_1_C_V2_Val0_0_0()
			
			' Val1 stops at slot 37, so slots 38 to 41 fire Val0 but not Val1.
			For i = 24 To 37
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val1_0_0(i)
                End If
			Next i
			
			For i = 56 To 56
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val1_0_0(i)
                End If
			Next i
			
			Call MoveTeki1_1_C_V2_Val1_0_0()
			
			' Val2 stops one slot earlier than Val1, at 36.
			For i = 24 To 36
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val2_0_0(i)
                End If
			Next i
			
			For i = 56 To 56
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val2_0_0(i)
                End If
			Next i
			
			Call MoveTeki1_1_C_V2_Val2_0_0()
			
			' Val3 has no loop for slot 56, unlike Val0 to Val2, so slot 56 never fires this
			' variant.
			For i = 35 To 36
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val3_0_0(i)
                End If
			Next i
			
            Call MoveTeki1_1_C_V2_Val3_0_0()

            ' Slot 35 is the only slot that fires Val4.
            For i = 35 To 35
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_C_V2_Val4_0_0(i)
                End If
            Next i
			
			Call MoveTeki1_1_C_V2_Val4_0_0()
			
			' YW_V2 is fired by slots 29 to 35 only. There is no loop for slots 0 to 3 or 56.
			For i = 29 To 35
				' The lower Py bound here is 120 rather than 100, so these slots start firing
				' slightly later in their descent.
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 120 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_YW_V2_Val0_0_0(i)
                End If
            Next i
			
            Call MoveTeki1_1_YW_V2_Val0_0_0()

            ' CLR_V6 uses slots 0-3, 38-39 and 56. Across V6, V10 and V14, the CLR patterns never
            ' use slots 35, 37, 40 or 41.
            For i = 0 To 3
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_CLR_V6_Val0_0_0(i)
                End If
            Next i

            ' Slots 38 and 39 are the only part of the 24-41 run that fires CLR_V6.
            For i = 38 To 39
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_CLR_V6_Val0_0_0(i)
                End If
            Next i

            For i = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_CLR_V6_Val0_0_0(i)
                End If
            Next i
			
			Call MoveTeki1_1_CLR_V6_Val0_0_0()
			
			' CLR_V10 takes slots 24 to 28 and 36. CLR_V14 below takes 29 to 34, so the two split
			' the 24-34 run between them with no overlap.
			For i = 24 To 28
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_CLR_V10_Val0_0_0(i)
                End If
			Next i
			
			For i = 36 To 36
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_CLR_V10_Val0_0_0(i)
                End If
			Next i
			
            Call MoveTeki1_1_CLR_V10_Val0_0_0()

            ' Slot 56 fires CLR_V14 but not CLR_V10.
            For i = 29 To 34
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_CLR_V14_Val0_0_0(i)
                End If
            Next i

            For i = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_CLR_V14_Val0_0_0(i)
                End If
            Next i
			
			Call MoveTeki1_1_CLR_V14_Val0_0_0()

            ' V36 uses the same slot set as C_V2 Val0: 0-3, 24-41 and 56.
            For i = 0 To 3
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V36_Val0_0_0(i)
                End If
            Next i

            For i = 24 To 41
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V36_Val0_0_0(i)
                End If
            Next i

            For i = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_V36_Val0_0_0(i)
                End If
            Next i
			
			' Both V36 movers run on every stage 4 call, Val0_0_0 first, even on frames where no
			' slot passed the V36 test. Only Val0_0_0 has a Set call in this method.
			Call MoveTeki1_1_V36_Val0_0_0()
            Call MoveTeki1_1_V36_Val0_0_1()
			
			' Slots 24 to 37 and 56 fire the Hou pair, Hou L before Hou R. Example with
			' FieldHeight = 600: Py must be 60..500, and no horizontal window is tested.
			For i = 24 To 37
				' The lower Py bound here is 60, so these L/R patterns can fire earlier than the
				' 100-bound patterns.
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_Hou_L_V1_Val0_0_0(i)
                    Call SetTeki1_1_Hou_R_V1_Val0_0_0(i)
                End If
            Next i
			
			For i = 56 To 56
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 60 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_Hou_L_V1_Val0_0_0(i)
                    Call SetTeki1_1_Hou_R_V1_Val0_0_0(i)
                End If
            Next i
			
            ' Hou L bullets move before Hou R bullets, in the same order as the Set calls.
            Call MoveTeki1_1_Hou_L_V1_Val0_0_0()
            Call MoveTeki1_1_Hou_R_V1_Val0_0_0()

            ' BW_V2 Val0 uses the same slot set as C_V1: 0 to 41, then 56.
            For i = 0 To 41
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_BW_V2_Val0_0_0(i)
                End If
            Next i

            For i = 56 To 56
                If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 100 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_BW_V2_Val0_0_0(i)
                End If
            Next i
			
			Call MoveTeki1_1_BW_V2_Val0_0_0()
			
			For i = 0 To 3
				' This pattern uses a lower Py bound of 120, not the 100 used by BW_V2_Val0_0_0
				' above.
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 120 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_BW_V2_Val1_0_0(i)
                End If
			Next i
			
			' The ranges 24-34 and 36-37 leave out slot 35. It fires BW Val0 above but never Val1.
			For i = 24 To 34
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 120 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_BW_V2_Val1_0_0(i)
                End If
			Next i
			
			' Slots 38 to 41 fire BW Val0 but are outside every BW Val1 loop.
			For i = 36 To 37
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 120 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_BW_V2_Val1_0_0(i)
                End If
			Next i
			
			' Slot 56 fires BW Val1 under the same Py >= 120 bound as the other slots of this
			' pattern.
			For i = 56 To 56
				If m_GameTime >= 200 And m_GameTime <= 5200 And ch_Teki1_1_Py(i) >= 120 And ch_Teki1_1_Py(i) <= FieldHeight - 100 Then
                    Call SetTeki1_1_BW_V2_Val1_0_0(i)
                End If
			Next i
			
            Call MoveTeki1_1_BW_V2_Val1_0_0()
        End If
		
		
    End Sub

    ''' <summary>
    ''' This is the stage 1 spawn schedule, one fixed slot per spawn. The Ifs are independent, not
    ''' ElseIf, so every spawn that matches the current time fires in the same call. For example,
    ''' 740 places slots 4 and 5, and 900 places slots 8 and 11.
    ''' </summary>
    Public Sub Put_GameNo01()
        
        ' Each spawn is keyed to one exact m_GameTime value, so it happens only if this method is
        ' called while the clock holds that value. If the clock skips a value, that spawn is
        ' missed for good. Slots are fixed numbers, so a second call at the same time passes the
        ' same slot to PutTeki1_1p again.
        If m_Back_No = 1 Then
            ' Slot 0 is the first spawn, centred at y -300, above y 0. Example with WG = 0 and
            ' FieldWidth = 630: x = CInt(300) = 300.
            If m_GameTime = 600 Then
                ' Every x is an integer offset from the base (FieldWidth - 30) / 2 + WG. / is floating
                ' division and CInt rounds half to even. With WG = 0, FieldWidth = 271 gives 120.5 ->
                ' 120, and FieldWidth = 273 gives 121.5 -> 122.
                PutTeki1_1p(0, CInt((FieldWidth - 30) / 2 + WG), -300, 4, 4)
            End If

            ' Slots 0 to 2 come 40 ticks apart, at offsets 0, -90 and +90. With WG = 0 and
            ' FieldWidth = 630, slot 1 lands at x 210 and slot 2 at x 390.
            If m_GameTime = 640 Then
                PutTeki1_1p(1, CInt((FieldWidth - 30) / 2 + WG - 90), -300, 4, 4)
            End If

            If m_GameTime = 680 Then
                PutTeki1_1p(2, CInt((FieldWidth - 30) / 2 + WG + 90), -300, 4, 4)
            End If

            ' With the same example width, slot 3 lands at x 345.
            If m_GameTime = 720 Then
                ' This is the only spawn with 5, 5 as the last two arguments. The others use 4, 4,
                ' except slot 56 with 2, 2.
                PutTeki1_1p(3, CInt((FieldWidth - 30) / 2 + WG + 45), -300, 5, 5)
            End If

            ' Time 740 is tested twice, once per slot, so slots 4 and 5 are placed in the same
            ' call at -130 and +130 from the base. That is x 170 and x 430 with the example width.
            If m_GameTime = 740 Then
                PutTeki1_1p(4, CInt((FieldWidth - 30) / 2 + WG - 130), -300, 4, 4)
            End If

            If m_GameTime = 740 Then
                PutTeki1_1p(5, CInt((FieldWidth - 30) / 2 + WG + 130), -300, 4, 4)
            End If

            ' Slots 6 and 7 mirror each other at -210 and +210, which is x 90 and x 510 with the
            ' example width.
            If m_GameTime = 800 Then
                PutTeki1_1p(6, CInt((FieldWidth - 30) / 2 + WG - 210), -300, 4, 4)
            End If

            If m_GameTime = 800 Then
                PutTeki1_1p(7, CInt((FieldWidth - 30) / 2 + WG + 210), -300, 4, 4)
            End If

            If m_GameTime = 900 Then
                ' Slots 8 to 10 and 11 to 13 form mirrored columns at -380 and +380 from the base.
                ' They start at y 300, not -300, and spawn 50 ticks apart.
                PutTeki1_1p(8, CInt((FieldWidth - 30) / 2 - 380 + WG), 300, 4, 4)
            End If
            If m_GameTime = 950 Then
                PutTeki1_1p(9, CInt((FieldWidth - 30) / 2 - 380 + WG), 300, 4, 4)
            End If
            If m_GameTime = 1000 Then
                PutTeki1_1p(10, CInt((FieldWidth - 30) / 2 - 380 + WG), 300, 4, 4)
            End If

            ' With WG = 0 and FieldWidth = 630, the right column is at x 680 and the left at x
            ' -80. Both are outside 0..FieldWidth, but well inside the -600 to FieldWidth + 600
            ' window that MoveTeki1_1 keeps active.
            If m_GameTime = 900 Then
                PutTeki1_1p(11, CInt((FieldWidth - 30) / 2 + 380 + WG), 300, 4, 4)
            End If
            If m_GameTime = 950 Then
                PutTeki1_1p(12, CInt((FieldWidth - 30) / 2 + 380 + WG), 300, 4, 4)
            End If
            If m_GameTime = 1000 Then
                PutTeki1_1p(13, CInt((FieldWidth - 30) / 2 + 380 + WG), 300, 4, 4)
            End If

            ' Time 1000 places four slots at once: 10 and 13 from the side columns, and 15 and 16
            ' below. Slot 14 at 960 starts a second centred wave of five slots, 14 to 18, at
            ' offsets 0, ±90 and ±180.
            If m_GameTime = 960 Then
                PutTeki1_1p(14, CInt((FieldWidth - 30) / 2 + WG), -300, 4, 4)
            End If
            If m_GameTime = 1000 Then
                PutTeki1_1p(15, CInt((FieldWidth - 30) / 2 + WG - 90), -300, 4, 4)
            End If
            If m_GameTime = 1000 Then
                PutTeki1_1p(16, CInt((FieldWidth - 30) / 2 + WG + 90), -300, 4, 4)
            End If
            If m_GameTime = 1040 Then
                PutTeki1_1p(17, CInt((FieldWidth - 30) / 2 + WG - 180), -300, 4, 4)
            End If
            If m_GameTime = 1040 Then
                PutTeki1_1p(18, CInt((FieldWidth - 30) / 2 + WG + 180), -300, 4, 4)
            End If

            ' Slots 19 to 21 repeat the 0 / ±130 shape: slot 19 is centred at 1140, then slots 20
            ' and 21 come together 50 ticks later.
            If m_GameTime = 1140 Then
                PutTeki1_1p(19, CInt((FieldWidth - 30) / 2 + WG), -300, 4, 4)
            End If
            If m_GameTime = 1190 Then
                PutTeki1_1p(20, CInt((FieldWidth - 30) / 2 + WG - 130), -300, 4, 4)
            End If
            If m_GameTime = 1190 Then
                PutTeki1_1p(21, CInt((FieldWidth - 30) / 2 + WG + 130), -300, 4, 4)
            End If

            If m_GameTime = 1300 Then
                ' Slots 22 to 27 repeat the mirrored -380/+380 columns at y FieldHeight - 300, 70 ticks
                ' apart. Slots 48 to 53 repeat this again starting at 3400.
                PutTeki1_1p(22, CInt((FieldWidth - 30) / 2 - 380 + WG), FieldHeight - 300, 4, 4)
            End If
            If m_GameTime = 1370 Then
                PutTeki1_1p(23, CInt((FieldWidth - 30) / 2 - 380 + WG), FieldHeight - 300, 4, 4)
            End If
            If m_GameTime = 1440 Then
                PutTeki1_1p(24, CInt((FieldWidth - 30) / 2 - 380 + WG), FieldHeight - 300, 4, 4)
            End If
            If m_GameTime = 1300 Then
                PutTeki1_1p(25, CInt((FieldWidth - 30) / 2 + 380 + WG), FieldHeight - 300, 4, 4)
            End If
            If m_GameTime = 1370 Then
                PutTeki1_1p(26, CInt((FieldWidth - 30) / 2 + 380 + WG), FieldHeight - 300, 4, 4)
            End If
            If m_GameTime = 1440 Then
                PutTeki1_1p(27, CInt((FieldWidth - 30) / 2 + 380 + WG), FieldHeight - 300, 4, 4)
            End If

            ' Slot 28 at 1400 falls between the side-column spawns at 1370 and 1440, so this
            ' centre wave overlaps that one.
            If m_GameTime = 1400 Then
                PutTeki1_1p(28, CInt((FieldWidth - 30) / 2 + WG + 70), -300, 4, 4)
            End If
            ' Slots 29 and 30 share time 1470 at -120 and +120.
            If m_GameTime = 1470 Then
                PutTeki1_1p(29, CInt((FieldWidth - 30) / 2 + WG - 120), -300, 4, 4)
            End If
            If m_GameTime = 1470 Then
                PutTeki1_1p(30, CInt((FieldWidth - 30) / 2 + WG + 120), -300, 4, 4)
            End If

            ' From here a single spawn comes every 70 ticks until 1750: slot 31 at +40, 32 at
            ' +170, 33 at -70 and 34 at +70.
            If m_GameTime = 1540 Then
                PutTeki1_1p(31, CInt((FieldWidth - 30) / 2 + WG + 40), -300, 4, 4)
            End If

            If m_GameTime = 1610 Then
                ' The offset is 120 + 50 = 170, and the next spawn uses -120 + 50 = -70.
                PutTeki1_1p(32, CInt((FieldWidth - 30) / 2 + WG + 120 + 50), -300, 4, 4)
            End If
            If m_GameTime = 1680 Then
                PutTeki1_1p(33, CInt((FieldWidth - 30) / 2 + WG - 120 + 50), -300, 4, 4)
            End If

            If m_GameTime = 1750 Then
                PutTeki1_1p(34, CInt((FieldWidth - 30) / 2 + WG + 70), -300, 4, 4)
            End If

            ' From 1850 on each slot spawns alone. The gaps are 100 ticks up to 2050, then 50
            ' ticks to 2100, then 150 ticks through 3450. The offsets for slots 35 to 47 are +150,
            ' +30, +90, +90, +150, +30, +110, +90, +150, +110, +90, +150 and +110, all right of
            ' the base.
            If m_GameTime = 1850 Then
                PutTeki1_1p(35, CInt((FieldWidth - 30) / 2 + WG + 60 + 90), -300, 4, 4)
            End If
            If m_GameTime = 1950 Then
                PutTeki1_1p(36, CInt((FieldWidth - 30) / 2 + WG - 60 + 90), -300, 4, 4)
            End If

            If m_GameTime = 2050 Then
                PutTeki1_1p(37, CInt((FieldWidth - 30) / 2 + WG + 90), -300, 4, 4)
            End If

            ' Slots 37 and 38 use the same x, +90, only 50 ticks apart.
            If m_GameTime = 2100 Then
                PutTeki1_1p(38, CInt((FieldWidth - 30) / 2 + WG + 90), -300, 4, 4)
            End If

            If m_GameTime = 2250 Then
                PutTeki1_1p(39, CInt((FieldWidth - 30) / 2 + WG + 60 + 90), -300, 4, 4)
            End If
            If m_GameTime = 2400 Then
                PutTeki1_1p(40, CInt((FieldWidth - 30) / 2 + WG - 60 + 90), -300, 4, 4)
            End If

            If m_GameTime = 2550 Then
                PutTeki1_1p(41, CInt((FieldWidth - 30) / 2 + WG + 110), -300, 4, 4) ''110 = 60 + 50
            End If

            If m_GameTime = 2700 Then
                PutTeki1_1p(42, CInt((FieldWidth - 30) / 2 + WG + 90), -300, 4, 4)
            End If

            If m_GameTime = 2850 Then
                PutTeki1_1p(43, CInt((FieldWidth - 30) / 2 + WG + 60 + 90), -300, 4, 4)
            End If

            If m_GameTime = 3000 Then
                PutTeki1_1p(44, CInt((FieldWidth - 30) / 2 + WG + 110), -300, 4, 4)
            End If

            If m_GameTime = 3150 Then
                PutTeki1_1p(45, CInt((FieldWidth - 30) / 2 + WG + 90), -300, 4, 4)
            End If

            If m_GameTime = 3300 Then
                PutTeki1_1p(46, CInt((FieldWidth - 30) / 2 + WG + 60 + 90), -300, 4, 4)
            End If
            If m_GameTime = 3450 Then
                PutTeki1_1p(47, CInt((FieldWidth - 30) / 2 + WG + 110), -300, 4, 4)
            End If

            ' This group starts at 3400, before slot 47 at 3450, so the two waves overlap in time
            ' even though they appear later in the code.
            If m_GameTime = 3400 Then
                ' Slots 48 to 53 reuse the positions and spacing of slots 22 to 27, 2100 ticks
                ' later (1300 + 2100 = 3400).
                PutTeki1_1p(48, CInt((FieldWidth - 30) / 2 - 380 + WG), FieldHeight - 300, 4, 4)
            End If
            If m_GameTime = 3470 Then
                PutTeki1_1p(49, CInt((FieldWidth - 30) / 2 - 380 + WG), FieldHeight - 300, 4, 4)
            End If
            If m_GameTime = 3540 Then
                PutTeki1_1p(50, CInt((FieldWidth - 30) / 2 - 380 + WG), FieldHeight - 300, 4, 4)
            End If
            ' Slots 48 and 51 share time 3400, as slots 22 and 25 shared 1300.
            If m_GameTime = 3400 Then
                PutTeki1_1p(51, CInt((FieldWidth - 30) / 2 + 380 + WG), FieldHeight - 300, 4, 4)
            End If
            If m_GameTime = 3470 Then
                PutTeki1_1p(52, CInt((FieldWidth - 30) / 2 + 380 + WG), FieldHeight - 300, 4, 4)
            End If
            If m_GameTime = 3540 Then
                PutTeki1_1p(53, CInt((FieldWidth - 30) / 2 + 380 + WG), FieldHeight - 300, 4, 4)
            End If

            ' Slot 56 spawns 10 ticks after slot 47, at the same +110 offset, while the 3400-3540
            ' side columns are still spawning. MoveTeki1_1's stage 1 timed blasts cover slots 0-47
            ' and 48-55, so slot 56 is not set off by either.
            If m_GameTime = 3460 Then
                ' Slot 56 is the only slot outside 0 to 53, and slots 54 and 55 are never placed
                ' here. The stage 4 firing loops also give slot 56 a separate single-pass loop.
                PutTeki1_1p(56, CInt((FieldWidth - 30) / 2 + WG + 110), -300, 2, 2)
            End If

        End If

    End Sub
	
End Class
