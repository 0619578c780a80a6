Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '==== ADD ====

    ''' <summary>
    ''' Places and arms one bullet, slot Kazu1 of enemy Kazu0. The current stage in m_Back_No picks
    ''' the start offsets, speed and angle.
    ''' </summary>
    Sub PutTeki1_1_CLR_V6_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' A slot whose active flag is nonzero is left as is. A volley that lands on a bullet still
        ' in flight skips that bullet instead of restarting it.
        If ch_Teki1_1_CLR_V6_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Stage 1 handles three enemy groups in separate If blocks whose Kazu0 ranges do not
            ' overlap, so at most one of them writes this slot. Any other Kazu0 at this stage gets
            ' no position, speed or angle here and goes straight to the resets at the end.
            If m_Back_No = 1 Then
                ' Slots come in six bands of 20. Bands 0-19, 40-59 and 80-99 start from the left
                ' muzzle, and bands 20-39, 60-79 and 100-119 start from the right.
                If Kazu0 >= 28 And Kazu0 <= 31 Then    '暗殺部隊、暗殺部隊、暗殺部隊、暗殺部隊

                    ' Left muzzle: the constants cancel to x = Px - 5 - 0.8*Rt1_2 - 2.7*Rt1_3.
                    ' With Px = 100 and both Rt values 0, that gives 95.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '=== 20160321 ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 _
                                                                              - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ' y = Py + 83 in every band of this group, so both muzzles fire from the
                        ' same height.
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 80
                        '===============
                    End If
                    ' Right muzzle: x = Px + 35 + 0.8*Rt1_2 + 2.7*Rt1_3, so Px = 100 gives 135.
                    ' The muzzles start 40 apart and move further apart as Rt1_2 and Rt1_3 grow.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '=== 20160321 ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 _
                                                                              + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ' The constants -5 + 21 - 13 + 80 sum to 83, the same as the left muzzle,
                        ' so Py = 50 puts the bullet at y = 133 on either side.
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 80
                        '===============
                    End If

                    ' Bands 40 to 59 reuse the left-muzzle formula of bands 0 to 19. Only the
                    ' angle set further down tells these bullets apart from that band.
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        '=== 20160321 ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 _
                                                                              - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 80
                        '===============
                    End If
                    ' Bands 60 to 79 reuse the right-muzzle formula of bands 20 to 39, so the
                    ' bands alternate left, right, left, right, left, right.
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        '=== 20160321 ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 _
                                                                              + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 80
                        '===============
                    End If
                    ' Third left-muzzle band. With Px = 100, Rt1_2 = 10 and Rt1_3 = 0, the start
                    ' is 100 - 5 - 8 = 87, eight to the left of where the Rt values at 0 would put
                    ' it.
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        '=== 20160321 ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 20 _
                                                                              - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 80
                        '===============
                    End If
                    ' The last band is bounded by ch_Teki1_1_CLR_V6_Val0_0_0_MAX instead of 119.
                    ' SetPtn2Teki1_1_CLR_V6_Val0_0_0 passes at most 100 + 19 = 119, so this band
                    ' holds slots 100 to 119 only when that constant is at least 119.
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        '=== 20160321 ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 20 _
                                                                              + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 80
                        '===============
                    End If

                    ' Every band of this group moves at the same speed; only position and angle
                    ' differ.
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ' dx and dy both get 14 for every slot of the group, whichever band it is
                        ' in. Changing the speed here changes it for all six bands at once.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V6_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If

                    ' Degrees are converted to radians; 2*PI/360*120 is about 2.094. The six bands
                    ' use 120, 112, 128, 60, 52 and 68 degrees. These form three pairs that each
                    ' sum to 180, so the set of angles is symmetric about 90 degrees.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' Band 0 to 19 (left muzzle) gets 120 degrees. Its mirror value 180 - 120
                        ' = 60 goes to band 60 to 79, which fires from the right muzzle.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 120
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' 112 degrees, about 1.955 radians, pairs with the 68 of band 100 to 119.
                        ' Both bands of this pair fire from the right muzzle.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 112
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ' 128 degrees, about 2.234 radians, pairs with the 52 of band 80 to 99.
                        ' Both bands of this pair fire from the left muzzle, so the left muzzle
                        ' ends up with 120, 128 and 52, and the right with 112, 60 and 68.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 128
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ' 60 degrees, about 1.047 radians.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 60
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ' 52 degrees, about 0.908 radians, the smallest angle in this table.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 52
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ' 68 degrees, about 1.187 radians.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 68
                    End If
                End If

                ' Same band layout as above. Left x = Px - 25 - 0.8*Rt1_2 - 2.7*Rt1_3 - 2.2*Rt1_4,
                ' and right x = Px + 55 plus the same terms. With all Rt values at 0, the muzzles
                ' are 80 apart. y = Py + 54.
                If Kazu0 >= 32 And Kazu0 <= 34 Then    '暗殺部隊、暗殺部隊、暗殺部隊、暗殺部隊

                    ' Worked example: Px = 200, Rt1_2 = 5, Rt1_3 = 0 and Rt1_4 = 10 give 200 - 25
                    ' - 4 - 22 = 149 for the left muzzle. Rt1_4 is used only by this group at
                    ' stage 1.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 _
                                                                          - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) _
                                                                          - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 40
                        ' -5 + 21 - 13 + 11 + 40 sums to 54, which is 29 less than the 83 used by
                        ' group 28 to 31.
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 + 40
                        '======================
                    End If
                    ' With the same values as above, the right muzzle starts at 200 + 55 + 4 + 22
                    ' = 281. That puts the muzzles 132 apart: the base gap of 80 plus twice the 26
                    ' from the Rt terms.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 _
                                                                          + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) _
                                                                          + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 40
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 + 40
                        '======================
                    End If

                    ' Left muzzle again, so with the example values this band also starts at x =
                    ' 149.
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 _
                                                                          - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) _
                                                                          - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 40
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 + 40
                        '======================
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 _
                                                                          + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) _
                                                                          + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 40
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 + 40
                        '======================
                    End If

                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 _
                                                                          - 0.8 * ch_Teki1_1_Rt1_2(Kazu0) - 2.7 * ch_Teki1_1_Rt1_3(Kazu0) _
                                                                          - 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 40
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 + 40
                        '======================
                    End If

                    ' Right muzzle for the last band, bounded by the same constant as in group 28
                    ' to 31.
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 _
                                                                          + 0.8 * ch_Teki1_1_Rt1_2(Kazu0) + 2.7 * ch_Teki1_1_Rt1_3(Kazu0) _
                                                                          + 2.2 * ch_Teki1_1_Rt1_4(Kazu0) + 40
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 21 - 13 + 11 + 40
                        '======================
                    End If

                    ' Same fixed speed of 14 as group 28 to 31.
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V6_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If

                    ' This angle table matches group 28 to 31 band for band. It is a separate
                    ' copy, so editing one table leaves the other unchanged.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 120
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 112
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 128
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 60
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 52
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 68
                    End If
                End If

                ' Left x = Px - 25 - 0.5*Rt1_2 - 4.2*Rt1_3, and right x = Px + 55 plus the same
                ' terms. y = Py - 24 is the only negative y offset in this method.
                If Kazu0 = 56 Then    'ドロップ用

                    ' Rt1_4 plays no part here, and Rt1_3 is weighted 4.2 against 2.7 in the other
                    ' stage 1 groups. With Px = 100, Rt1_2 = 0 and Rt1_3 = 10, the left muzzle is
                    ' at 100 - 25 - 42 = 33.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 _
                                                                          - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 4.2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ' -5 - 14 - 87 - 68 + 150 sums to -24, so Py = 100 gives y = 76 for every
                        ' band of this group.
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 87 - 68 + 150
                        '======================
                    End If
                    ' With the same values as above, the right muzzle is at 100 + 55 + 42 = 197,
                    ' giving a gap of 80 + 2 * 42 = 164.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 _
                                                                          + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 4.2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 87 - 68 + 150
                        '======================
                    End If
                    ' Left muzzle, identical to bands 0 to 19.
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 _
                                                                          - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 4.2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 87 - 68 + 150
                        '======================
                    End If
                    ' Right muzzle, identical to bands 20 to 39.
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 _
                                                                          + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 4.2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 87 - 68 + 150
                        '======================
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 40 _
                                                                          - 0.5 * ch_Teki1_1_Rt1_2(Kazu0) - 4.2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 87 - 68 + 150
                        '======================
                    End If
                    ' Last band, right muzzle, again bounded by ch_Teki1_1_CLR_V6_Val0_0_0_MAX.
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 40 _
                                                                          + 0.5 * ch_Teki1_1_Rt1_2(Kazu0) + 4.2 * ch_Teki1_1_Rt1_3(Kazu0) + 40
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 14 - 87 - 68 + 150
                        '======================
                    End If

                    ' This group moves at speed 15, against 14 for every other group.
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ' dx and dy are still set equal to each other, as in the other groups.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dx(Kazu0, Kazu1) = 15
                        ch_Teki1_1_CLR_V6_Val0_0_0_dy(Kazu0, Kazu1) = 15
                    End If

                    ' The angles are the same 120-to-68 table as the other stage 1 groups, so this
                    ' group differs from them only in start position and speed.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 120
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 112
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 128
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 60
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 52
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 68
                    End If
                End If

            End If
            ' =======================

            If m_Back_No = 4 Then
                ' And binds tighter than Or, so this matches 0 to 3, 38 or 39. Offsets are fixed:
                ' x = Px - 21 on the left or Px + 51 on the right, y = Py + 48, with no Rt terms.
                If Kazu0 >= 0 And Kazu0 <= 3 _
                            Or Kazu0 = 38 _
                            Or Kazu0 = 39 Then    '大和3機

                    ' 15 - 36 = -21, so Px = 100 gives x = 79. With no Rt terms, the two muzzles
                    ' of this group always stay 72 apart.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 36
                        ' 15 + 33 = 48 for every band, so all six bands start at one height.
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 33
                        '================
                    End If
                    ' 15 + 36 = 51, so Px = 100 gives x = 151.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 36
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 33
                        '================
                    End If

                    ' Left muzzle again, the same x as bands 0 to 19.
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 36
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 33
                        '================
                    End If
                    ' Right muzzle again, the same x as bands 20 to 39.
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 36
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 33
                        '================
                    End If

                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 36
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 33
                        '================
                    End If

                    ' Last band, right muzzle. Its upper bound follows
                    ' ch_Teki1_1_CLR_V6_Val0_0_0_MAX, as in the stage 1 groups.
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 36
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 33
                        '================
                    End If

                    ' Same speed of 14 as the stage 1 groups other than group 56.
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V6_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If

                    ' This group reuses the stage 1 angle table unchanged: 120, 112, 128, 60, 52
                    ' and 68 degrees over the six bands.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 120
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 112
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 128
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 60
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 52
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 68
                    End If
                End If

                ' Left x = Px - 35 - 1.2*Rt1_2, and right x = Px + 65 + 1.2*Rt1_2. y = Py + 186 +
                ' 4*Rt1_3 on both sides, so Rt1_3 moves both muzzles together rather than apart.
                If Kazu0 = 56 Then    'ドロップ用

                    ' Kazu0 = 56 also has a branch at stage 1 with other formulas, and m_Back_No
                    ' decides which one runs. Here Px = 100 and Rt1_2 = 10 give 100 - 35 - 12 = 53
                    ' on the left.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 _
                                                                          - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                        ' -20 + 49 - 3 - 40 + 200 sums to 186. With Py = 0 and Rt1_3 = 5, the
                        ' bullet starts at 186 + 20 = 206.
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 + 49 - 3 - 40 _
                                                                          + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 200
                        '===================================
                    End If
                    ' With the same values as above, the right muzzle is at 100 + 65 + 12 = 177.
                    ' The gap is 100 + 2.4 * Rt1_2, here 124.
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 _
                                                                          + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 + 49 - 3 - 40 _
                                                                          + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 200
                        '===================================
                    End If

                    ' Left muzzle again, the same x and y as bands 0 to 19.
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 _
                                                                          - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 + 49 - 3 - 40 _
                                                                          + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 200
                        '===================================
                    End If
                    ' Right muzzle again, the same x and y as bands 20 to 39.
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 _
                                                                          + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 + 49 - 3 - 40 _
                                                                          + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 200
                        '===================================
                    End If

                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 50 _
                                                                          - 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 + 49 - 3 - 40 _
                                                                          + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 200
                        '===================================
                    End If

                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        '=== 20160321 Change ===
                        ch_Teki1_1_CLR_V6_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 + 50 _
                                                                          + 1.2 * ch_Teki1_1_Rt1_2(Kazu0) + 50
                        ch_Teki1_1_CLR_V6_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 + 49 - 3 - 40 _
                                                                          + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 200
                        '===================================
                    End If

                    ' Speed 14 here, while group 56 at stage 1 uses 15.
                    If Kazu1 >= 0 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dx(Kazu0, Kazu1) = 14
                        ch_Teki1_1_CLR_V6_Val0_0_0_dy(Kazu0, Kazu1) = 14
                    End If

                    ' Here the angles 90, 82 and 98 degrees are each used by one left band and one
                    ' right band, so both muzzles fire the same fan.
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ' 90 degrees is exactly PI / 2, about 1.571 radians.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 90
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ' 82 degrees, about 1.431 radians. Together with 98 it sums to 180, so the
                        ' fan is symmetric about 90.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 82
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ' 98 degrees, about 1.710 radians.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 98
                    End If
                    If Kazu1 >= 60 And Kazu1 <= 79 Then
                        ' Bands 60 to 119 repeat 90, 82 and 98 in the same order as bands 0 to 59.
                        ' Because sides alternate, the left muzzle gets 90, 98 and 82 and the
                        ' right gets 82, 90 and 98.
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 90
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 82
                    End If
                    If Kazu1 >= 100 And Kazu1 <= ch_Teki1_1_CLR_V6_Val0_0_0_MAX Then
                        ch_Teki1_1_CLR_V6_Val0_0_0_dr(Kazu0, Kazu1) = 2 * Math.PI / 360 * 98
                    End If

                End If

            End If

            ' These resets and the active flag run for every call that reaches here, whatever the
            ' stage and group. Where no branch above matched, x, y, dx, dy and dr keep whatever
            ' they held before.
            ch_Teki1_1_CLR_V6_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ' drt, acnt, bonbon and bonbon_cnt are all set to zero on each arming, so a slot armed
            ' again after an earlier flight carries none of those values over.
            ch_Teki1_1_CLR_V6_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ' stf is the one reset field set to 1 instead of 0.
            ch_Teki1_1_CLR_V6_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_CLR_V6_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_CLR_V6_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ' From here on, calls for this slot do nothing while the flag stays nonzero.
            ch_Teki1_1_CLR_V6_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Fires slot i of all six bands together when this enemy's counter equals 5*i. For example, i
    ''' = 3 is due at counter 15, so successive slots are 5 ticks apart.
    ''' </summary>
    Sub SetPtn2Teki1_1_CLR_V6_Val0_0_0(ByVal Kazu0 As Integer, ByVal i As Integer)
        ' The counter must equal 5*i exactly. If it never takes that value in a cycle, slot i
        ' fires nothing in that cycle.
        If ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) = 5 * i Then
            ' Slot i lands in the first band, and each call below adds 20, so one volley arms one
            ' slot in every band, three from each muzzle. Each call checks its own active flag, so
            ' a slot still in flight is skipped without stopping the other five.
            PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, i)
            PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, 20 + i)
            PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, 40 + i)
            PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, 60 + i)
            PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, 80 + i)
            PutTeki1_1_CLR_V6_Val0_0_0(Kazu0, 100 + i)
        End If
    End Sub

    ''' <summary>
    ''' Called once per tick for one enemy. The counter is advanced here even when the stage or
    ''' group below does not match. It is reset only inside the matching branches.
    ''' </summary>
    Sub SetTeki1_1_CLR_V6_Val0_0_0(ByVal Kazu0 As Integer)

        ' The increment comes before any volley check, so SetPtn2Teki1_1_CLR_V6_Val0_0_0 compares
        ' against the value after this tick's increment.
        ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) += 1

        '==== ADD ====
        If m_Back_No = 1 Then
            ' And binds tighter than Or, so this is 28 to 34, or 56. These are the same groups
            ' PutTeki1_1_CLR_V6_Val0_0_0 places for stage 1.
            If Kazu0 >= 28 And Kazu0 <= 34 _
                Or Kazu0 = 56 Then    '暗殺部隊、暗殺部隊、暗殺部隊、暗殺部隊
                ' All twenty slot numbers are tested on every tick, but at most one can match,
                ' because the counter equals 5*i for only one i. Ticks whose counter is not a
                ' multiple of 5 fire nothing.
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_CLR_V6_Val0_0_0(Kazu0, i)
                Next i

                ' Reset after the volley due at 95 (i = 19), so the pattern repeats on a 95-tick
                ' cycle.
                If ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ' Using >= rather than = also clears a counter that grew past 95 on ticks
                    ' where this branch did not match. Such a counter is zeroed on its first
                    ' matching tick, and the next increment restarts the cycle at 1.
                    ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If

        '============================================================
        If m_Back_No = 4 Then
            ' Stage 4 groups are 0 to 3, 38, 39 and 56, matching the stage 4 branches of
            ' PutTeki1_1_CLR_V6_Val0_0_0.
            If Kazu0 >= 0 And Kazu0 <= 3 _
                Or Kazu0 = 38 _
                Or Kazu0 = 39 _
                Or Kazu0 = 56 Then    '大和3機

                ' Kazu0 = 56 reaches this loop at stage 4 too. PutTeki1_1_CLR_V6_Val0_0_0 then
                ' places its bullets with the stage 4 formulas for that group.
                For i As Integer = 0 To 19
                    SetPtn2Teki1_1_CLR_V6_Val0_0_0(Kazu0, i)
                Next i

                ' Same 95-tick cycle and the same >= reset as stage 1.
                If ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) >= 95 Then
                    ch_Teki1_1_CLR_V6_Val0_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If

    End Sub

End Class
