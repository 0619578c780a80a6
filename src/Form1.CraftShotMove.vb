Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Per-frame update for every shot slot. The heading comes from the ship (m_Jiki_No 1–3), the
    ''' weapon level (ch_Jiki1_1_Shot1_1_No) and the slot's index group. The shot is then moved,
    ''' parked once it leaves the bounds, and tested against enemies 0 to 64. Slot groups are 20
    ''' wide: 0–19, 20–39, 40–59, 60–79, 80–99, 100–119, 120–139, 140–159, and 160 up to
    ''' ch_Jiki1_1_Shot1_1_MAX. Slots 0–19 always fly straight up.
    ''' </summary>
    Public Sub MoveJiki1_1Shot1_1()
        ' p is the slot index. Its value picks the 20-wide group, and with it the heading rule
        ' that applies. It also selects the row of the two-dimensional Stb table in the hit tests
        ' at the end.
        Dim p As Integer
        ' z is the enemy index for the inner loop. It restarts at 0 for every active slot, so each
        ' active shot is tested against all 65 enemy entries on every frame, even after it has
        ' been parked or has already hit something earlier in the loop.
        Dim z As Integer

        ' The loop includes ch_Jiki1_1_Shot1_1_MAX itself, so every per-slot array here needs at
        ' least MAX + 1 entries. ch_Jiki1_1_Shot1_1_Stb also needs a second dimension of at least
        ' 65 for the z loop below.
        For p = 0 To ch_Jiki1_1_Shot1_1_MAX

            ' Only slots with Active = 1 are processed. For any other value, position, heading and
            ' counter are left as they are.
            If ch_Jiki1_1_Shot1_1_Active(p) = 1 Then

                ' Ship 1. Unlike ships 2 and 3, ship 1 advances Drt only inside its curving
                ' groups, so the straight-flying slots never touch it. If m_Jiki_No is not 1, 2 or
                ' 3, or the level is outside 1–7, no block sets Dx, Dy or Dr. The shot still moves
                ' below with whatever values it already held.
                If m_Jiki_No = 1 Then
                    ' With Dx = Dy = 30 and the cos/sin step below, a shot travels 30 pixels per
                    ' frame in any direction, since cos² + sin² = 1. For example, 264° moves about
                    ' −3.1 in X and −29.8 in Y.
                    ch_Jiki1_1_Shot1_1_Dx(p) = 30
                    ' Both speeds are rewritten on every frame while m_Jiki_No is 1, so any other
                    ' speed stored in these slots lasts only until the next call for this ship. Dx
                    ' scales only the cosine and Dy only the sine. Keeping them equal is what
                    ' gives the same speed in every direction.
                    ch_Jiki1_1_Shot1_1_Dy(p) = 30

                    ' Levels 1–3 of ship 1 fire a fixed fan. Each heading is reassigned every
                    ' frame, so these shots never bend. Angles are radians with Y growing
                    ' downward, so 3π/2 (270°) is straight up. The other groups sit ±6°, ±12°,
                    ' ±20° and ±30° from vertical: 264/276, 258/282, 250/290, and 240 (4π/3)/300
                    ' (5π/3).
                    If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 3 Then
                        ' The p >= 0 half is always true, because the loop starts at 0. VB's And
                        ' evaluates both comparisons without short-circuiting, which has no side
                        ' effect here. Every group test in this method uses the same inclusive
                        ' 20-slot pattern.
                        If p >= 0 And p <= 19 Then
                            ' Dr holds radians. At 270° the cosine is zero only within
                            ' floating-point rounding, so Px changes by a negligible amount while
                            ' Py drops by the full 30 each frame. After 10 frames the shot is 300
                            ' pixels above its start.
                            ch_Jiki1_1_Shot1_1_Dr(p) = 3 * Math.PI / 2
                        End If
                        If p >= 20 And p <= 39 Then
                            ' After 10 frames at 264°, the shot is about 31 pixels left of a 270°
                            ' shot fired from the same point and about 298 pixels up, so the fan
                            ' opens slowly near the ship.
                            ch_Jiki1_1_Shot1_1_Dr(p) = 264 * Math.PI / 180
                        End If
                        If p >= 40 And p <= 59 Then
                            ' cos 276° ≈ +0.105 and sin 276° ≈ −0.995, the mirror of 264°. The
                            ' shot moves about +3.1 in X and −29.8 in Y per frame.
                            ch_Jiki1_1_Shot1_1_Dr(p) = 276 * Math.PI / 180
                        End If
                        ' Every group is a separate If, not ElseIf. Where a bound lets two
                        ' ranges overlap, both blocks run for that slot and the later assignment
                        ' wins. In the curving groups of ship 1, each block would also advance Drt
                        ' again.
                        If p >= 60 And p <= 79 Then
                            ' 258° gives about −6.2 in X and −29.3 in Y per frame, so these shots
                            ' spread sideways about twice as fast as slots 20–39.
                            ch_Jiki1_1_Shot1_1_Dr(p) = 258 * Math.PI / 180
                        End If
                        If p >= 80 And p <= 99 Then
                            ' 282° mirrors 258°, giving about +6.2 in X and −29.3 in Y. After 10
                            ' frames the 258° and 282° shots are about 125 pixels apart.
                            ch_Jiki1_1_Shot1_1_Dr(p) = 282 * Math.PI / 180
                        End If
                        If p >= 100 And p <= 119 Then
                            ' 250° gives about −10.3 in X and −28.2 in Y. As the fan opens, the
                            ' vertical rate falls, because cos² + sin² keeps the total speed at
                            ' 30.
                            ch_Jiki1_1_Shot1_1_Dr(p) = 250 * Math.PI / 180
                        End If
                        If p >= 120 And p <= 139 Then
                            ' 290° mirrors 250°, giving about +10.3 in X and −28.2 in Y per frame.
                            ch_Jiki1_1_Shot1_1_Dr(p) = 290 * Math.PI / 180
                        End If
                        If p >= 140 And p <= 159 Then
                            ' 4π/3 is 240°, written as a fraction of π rather than in degrees. cos
                            ' = −0.5 and sin ≈ −0.866, so the shot moves 15 left and about 26.0 up
                            ' per frame.
                            ch_Jiki1_1_Shot1_1_Dr(p) = 4 * Math.PI / 3
                        End If
                        If p >= 160 And p <= ch_Jiki1_1_Shot1_1_MAX Then
                            ' The upper bound is ch_Jiki1_1_Shot1_1_MAX, so every slot from 160 to
                            ' the last shares this 300° heading (+15 in X, about −26.0 in Y),
                            ' however large MAX is. If MAX is below 160, this block never runs.
                            ch_Jiki1_1_Shot1_1_Dr(p) = 5 * Math.PI / 3
                        End If
                    End If
                    ' Level 4 keeps the level 1–3 fan for slots 0–139 and replaces the two outer
                    ' groups with shots that curl under control of Drt.
                    If ch_Jiki1_1_Shot1_1_No = 4 Then
                        ' Levels 1–3 and level 4 set identical fixed headings for slots 0–139.
                        ' Changing between these levels therefore leaves these shots on their
                        ' paths. None of these seven groups reads or writes Drt.
                        If p >= 0 And p <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 3 * Math.PI / 2
                        End If
                        ' 264°, as at levels 1–3. The heading is reassigned each frame, so a shot
                        ' that was curling in another rule snaps straight onto this fixed line.
                        If p >= 20 And p <= 39 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 264 * Math.PI / 180
                        End If
                        If p >= 40 And p <= 59 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 276 * Math.PI / 180
                        End If
                        ' 258°, about −6.2 in X per frame, unchanged from levels 1–3.
                        If p >= 60 And p <= 79 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 258 * Math.PI / 180
                        End If
                        If p >= 80 And p <= 99 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 282 * Math.PI / 180
                        End If
                        ' 250°, about −10.3 in X and −28.2 in Y per frame, unchanged from levels
                        ' 1–3.
                        If p >= 100 And p <= 119 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 250 * Math.PI / 180
                        End If
                        If p >= 120 And p <= 139 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 290 * Math.PI / 180
                        End If
                        ' Ship 1 never advances Drt for this group at levels 1–3. A slot still
                        ' active when the level rises to 4 starts the curl with whatever counter
                        ' it holds. At 0 it takes 130° on the next frame. At 5 or more it skips
                        ' the 130° start and turns from its fixed 240° fan heading instead.
                        If p >= 140 And p <= 159 Then
                            ' Drt counts frames since the curve started. The first phase below
                            ' only fires for Drt 1–4, so a newly launched shot needs Drt = 0 when
                            ' it reaches this line. This method does not clear Drt when a shot is
                            ' deactivated.
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            ' Frames 1–4 hold 130°, which points down and to the left: about −19.3
                            ' in X and +23.0 in Y per frame.
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' The heading is reassigned, not added to, on each of frames 1–4.
                                ' The shot therefore runs a straight four-frame leg of about 77
                                ' pixels left and 92 down from where it stood when the curl began.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 130 * Math.PI / 180
                            End If
                            ' Frames 5–14 turn +15° each, 10 × 15 = 150°, so by frame 14 the
                            ' heading is 280°, just right of straight up.
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ' The turn is added to the current Dr, so it relies on frame 4
                                ' having left Dr at exactly 130°. The heading is 145° on frame 5,
                                ' 220° on frame 10 and 280° on frame 14.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 15 * Math.PI / 180
                            End If
                            ' From frame 15 the shot keeps turning +1° per frame. By frame 300 it
                            ' has turned another 286°. The heading is never wrapped to 0–360°,
                            ' which Math.Cos and Math.Sin accept.
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' At 1° per frame the shot follows an arc of radius about 30 / (π
                                ' / 180) ≈ 1719 pixels, a slow sweep rather than a tight loop. On
                                ' frame 300, Dr is 280 + 286 = 566°, the same direction as 206°.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            ' On frame 301 no turning branch matches and Drt goes back to 0. The
                            ' next frame snaps the heading back to 130°, so the pattern repeats
                            ' every 301 frames for a shot that stays in bounds.
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ' This check runs after the turn branches, so the value 301 exists
                                ' only for this comparison. No heading change happens on the
                                ' resetting frame, and the shot makes one more move at 566°.
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Mirror image of slots 140–159 about the vertical: 50° (down and to the
                        ' right), then −15° on frames 5–14 to −100°, i.e. 260°, then −1° per
                        ' frame.
                        If p >= 160 And p <= ch_Jiki1_1_Shot1_1_MAX Then
                            ' For ship 1, each curling group advances its own counter. Without
                            ' this increment, Drt would stay at 0, no phase would match, and Dr
                            ' would keep whatever value it last held.
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 50° gives about +19.3 in X and +23.0 in Y. This is the
                                ' left-right mirror of the 130° start of slots 140–159, so the two
                                ' groups begin by diving outward on opposite sides.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 50 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ' Dr falls 15° per frame: 35° on frame 5, −40° on frame 10 and
                                ' −100° on frame 14. Math.Cos and Math.Sin accept negative
                                ' radians, so no wrap is needed.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' This −1° phase mirrors the +1° phase of slots 140–159. On frame
                                ' 300, Dr is −100 − 286 = −386°, the same direction as 334° and
                                ' the mirror of 566°.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ' As for slots 140–159, the shot moves once more on its last
                                ' heading during the resetting frame. On the next frame the
                                ' increment brings Drt to 1 and restores 50°.
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                    End If
                    ' Level 5 keeps the fan for slots 0–99. From slot 100 up, the groups curl in
                    ' mirrored pairs.
                    If ch_Jiki1_1_Shot1_1_No = 5 Then
                        ' Slots 0–99 at level 5 set the same fixed headings as levels 1–4, so
                        ' moving between those levels does not alter these five groups.
                        If p >= 0 And p <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 3 * Math.PI / 2
                        End If
                        If p >= 20 And p <= 39 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 264 * Math.PI / 180
                        End If
                        ' 276°, about +3.1 in X and −29.8 in Y per frame, the same as at every
                        ' lower level.
                        If p >= 40 And p <= 59 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 276 * Math.PI / 180
                        End If
                        If p >= 60 And p <= 79 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 258 * Math.PI / 180
                        End If
                        ' 282°, the outermost fixed heading left at level 5.
                        If p >= 80 And p <= 99 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 282 * Math.PI / 180
                        End If
                        ' Slots 100–119 start at 140° for frames 1–4. They turn +18° on frames
                        ' 5–12 (8 × 18 = 144°) to reach 284°, then keep turning +1° per frame.
                        If p >= 100 And p <= 119 Then
                            ' Ship 1 never advances Drt for slots 100–139 at levels 1–4, so the
                            ' counter a slot brings into this group depends on its history. Only a
                            ' counter of 0 here gives the full curl from the 140° start.
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 140° gives about −23.0 in X and +19.3 in Y. This is a flatter
                                ' sideways start than the 130° curl further out.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 140 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ' The 18° steps put the heading at 158° on frame 5, 230° on frame
                                ' 9 and 284° on frame 12.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' This phase starts on frame 13 rather than 15, so it runs 288
                                ' frames. Dr reaches 284 + 288 = 572° on frame 300, the same
                                ' direction as 212°.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ' The reset comes after frame 300, as in the other curls. On the
                                ' next frame Drt becomes 1 and the 140° start is restored.
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Mirror of slots 100–119: 40°, then −144° to −104° (256°), then −1° per
                        ' frame.
                        If p >= 120 And p <= 139 Then
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 40° gives about +23.0 in X and +19.3 in Y, the mirror of the
                                ' 140° start.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 40 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ' Dr falls 18° per frame: 22° on frame 5 and −50° on frame 9.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' On frame 300, Dr is −104 − 288 = −392°, the same direction as
                                ' 328° and the mirror of 572°.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Same 130° curl as slots 140–159 at level 4, including the 301-frame
                        ' reset.
                        If p >= 140 And p <= 159 Then
                            ' The thresholds, angles and the group's own increment match slots
                            ' 140–159 at level 4. A shot already curling in this group therefore
                            ' continues undisturbed when the level moves among 4, 5, 6 and 7,
                            ' which all repeat this block.
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 130 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Same 50° curl as slots 160 up at level 4.
                        If p >= 160 And p <= ch_Jiki1_1_Shot1_1_MAX Then
                            ' This block matches slots 160 up at level 4 step for step. A level
                            ' change among 4 and 7 does not disturb a shot already on this curl.
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 50 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                    End If
                    ' Level 6 keeps the fan only for slots 0–59. Every group from slot 60 up
                    ' curls.
                    If ch_Jiki1_1_Shot1_1_No = 6 Then
                        ' Slots 0–59 keep their fixed headings at level 6. At level 7 only slots
                        ' 0–19 do.
                        If p >= 0 And p <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 3 * Math.PI / 2
                        End If
                        If p >= 20 And p <= 39 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 264 * Math.PI / 180
                        End If
                        ' 276°, the last fixed fan heading at level 6.
                        If p >= 40 And p <= 59 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 276 * Math.PI / 180
                        End If
                        ' Slots 60–79 swing shorter and sharper: 150° for frames 1–4, then +27° on
                        ' frames 5–9 (5 × 27 = 135°) to reach 285°, then +1° per frame from frame
                        ' 10.
                        If p >= 60 And p <= 79 Then
                            ' Ship 1 leaves Drt untouched for slots 60–79 at levels 1–5, so this
                            ' is the first level at which this group counts frames. A slot
                            ' entering it mid-flight starts from whatever counter it already
                            ' holds.
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 150° gives about −26.0 in X and +15.0 in Y, so the shot moves
                                ' nearly sideways.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 150 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 9 Then
                                ' The 27° steps complete the swing faster than the 15° and 18°
                                ' curls: 177° on frame 5, 231° on frame 7 and 285° on frame 9.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 27 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 10 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' Frames 10–300 are 291 frames, so Dr reaches 285 + 291 = 576° on
                                ' frame 300, the same direction as 216°.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ' The counter resets as in the other curls, and the next frame
                                ' snaps back to 150°.
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Mirror of slots 60–79: 30°, then −135° to −105° (255°), then −1° per
                        ' frame.
                        If p >= 80 And p <= 99 Then
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 30° gives about +26.0 in X and +15.0 in Y, the mirror of 150°.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 30 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 9 Then
                                ' Dr falls 27° per frame: 3° on frame 5, −51° on frame 7 and −105°
                                ' on frame 9.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 27 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 10 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' On frame 300, Dr is −105 − 291 = −396°, the same direction as
                                ' 324° and the mirror of 576°.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the same 140° curl as slots 100–119 at level 5, with its own
                        ' increment. This group's path does not change across levels 5, 6 and 7.
                        If p >= 100 And p <= 119 Then
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 140 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the same 40° curl as slots 120–139 at level 5: −104° on frame 12
                        ' and −392° on frame 300.
                        If p >= 120 And p <= 139 Then
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 40 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the same 130° curl as at levels 4 and 5, reaching 280° on frame
                        ' 14.
                        If p >= 140 And p <= 159 Then
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 130 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the same 50° curl as at levels 4 and 5, reaching −100° on frame
                        ' 14.
                        If p >= 160 And p <= ch_Jiki1_1_Shot1_1_MAX Then
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 50 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                    End If
                    ' At level 7 only slots 0–19 fly straight; every other group curls.
                    If ch_Jiki1_1_Shot1_1_No = 7 Then
                        ' This is the only fixed heading left at level 7. Like every fixed group,
                        ' it ignores Drt.
                        If p >= 0 And p <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 3 * Math.PI / 2
                        End If
                        ' For ship 1 the 20–39 group has the shortest lead-in. It holds 165°
                        ' (nearly straight left) only on frames 1–3, then turns +42° on frames 4–6
                        ' (3 × 42 = 126°) to reach 291°, then +1° per frame from frame 7.
                        If p >= 20 And p <= 39 Then
                            ' Ship 1 never advances Drt for slots 20–39 at levels 1–6, so this
                            ' increment is the only one this group ever receives.
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 3 Then
                                ' 165° gives about −29.0 in X and +7.8 in Y. Over the three
                                ' lead-in frames the shot slides about 87 pixels left while
                                ' dropping about 23.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 165 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 4 And ch_Jiki1_1_Shot1_1_Drt(p) <= 6 Then
                                ' The 42° steps give 207° on frame 4, 249° on frame 5 and 291° on
                                ' frame 6. This is the fastest swing in ship 1's table.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 42 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 7 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' Frames 7–300 are 294 frames, so Dr reaches 291 + 294 = 585° on
                                ' frame 300, the same direction as 225°.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ' The counter resets, and the next frame's Drt of 1 restores 165°.
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Mirror of slots 20–39: 15°, then −126° to −111° (249°), then −1° per
                        ' frame from frame 7.
                        If p >= 40 And p <= 59 Then
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 3 Then
                                ' 15° gives about +29.0 in X and +7.8 in Y. The shot slides about
                                ' 87 pixels right over the first three frames.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 4 And ch_Jiki1_1_Shot1_1_Drt(p) <= 6 Then
                                ' Dr falls 42° per frame: −27° on frame 4, −69° on frame 5 and
                                ' −111° on frame 6.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 42 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 7 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' On frame 300, Dr is −111 − 294 = −405°, the same direction as
                                ' 315° and the mirror of 585°.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' From here on, level 7 reuses the 150°/30°, 140°/40° and 130°/50° curls
                        ' of levels 5 and 6.
                        If p >= 60 And p <= 79 Then
                            ' This is the same 150° swing as slots 60–79 at level 6: 285° on frame
                            ' 9 and 576° on frame 300.
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 150 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 27 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 10 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the same 30° swing as slots 80–99 at level 6: −105° on frame 9
                        ' and −396° on frame 300.
                        If p >= 80 And p <= 99 Then
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 30 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 27 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 10 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the same 140° curl as at levels 5 and 6.
                        If p >= 100 And p <= 119 Then
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 140 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the same 40° curl as at levels 5 and 6.
                        If p >= 120 And p <= 139 Then
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 40 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the same 130° curl as at levels 4–6.
                        If p >= 140 And p <= 159 Then
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 130 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the same 50° curl as at levels 4–6.
                        If p >= 160 And p <= ch_Jiki1_1_Shot1_1_MAX Then
                            ch_Jiki1_1_Shot1_1_Drt(p) += 1
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 50 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                    End If
                End If
                ' Ship 2. Its shots move at the same 30 pixels per frame as ship 1.
                If m_Jiki_No = 2 Then
                    ' This method does not reset position, Dr or Drt when m_Jiki_No changes. The
                    ' first call with ship 2 applies these rules to whatever state each slot
                    ' already holds.
                    ch_Jiki1_1_Shot1_1_Dx(p) = 30
                    ch_Jiki1_1_Shot1_1_Dy(p) = 30
                    ' Drt is advanced here for every active slot before the level branches, so
                    ' each group below reads the already-advanced value. Slots 0–19 never read it
                    ' and have no reset branch, so their counter keeps growing for as long as the
                    ' shot is active.
                    ch_Jiki1_1_Shot1_1_Drt(p) += 1
                    ' Levels 1–3 of ship 2 fire a fan that slowly widens instead of holding fixed
                    ' angles. Each pair starts a few degrees either side of 270° and drifts
                    ' outward every frame from frame 5 on.
                    If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 3 Then
                        ' Slots 0–19 hold the only fixed heading among ship 2's levels 1–3. Every
                        ' other group here changes heading through the counter.
                        If p >= 0 And p <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 3 * Math.PI / 2
                        End If
                        ' Both later phases here turn −1° per frame, so the split at frame 12/13
                        ' does not change the path. The heading is 268° on frames 1–4, then 268 −
                        ' 10 = 258° by frame 14.
                        If p >= 20 And p <= 39 Then
                            ' Drt was incremented above, so a slot whose counter was 0 arrives
                            ' here with 1 and takes the start heading on its first frame.
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 268° gives about −1.0 in X and −30.0 in Y, nearly straight up
                                ' with a slight lean to the left.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 268 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ' Each 1° step widens the lean. If the shot is still in bounds,
                                ' the heading reaches 180°, straight left, on frame 92.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' Frames 5–300 are 296 frames, so on frame 300 Dr is 268 − 296 =
                                ' −28°.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ' The reset gives 0. On the next frame the shared increment turns
                                ' it into 1, and the 268° start is restored.
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Mirror of slots 20–39: 272°, then +1° per frame from frame 5, e.g. 282°
                        ' by frame 14.
                        If p >= 40 And p <= 59 Then
                            ' 272° gives about +1.0 in X and −30.0 in Y, the mirror of 268°.
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 272 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ' Dr rises 1° per frame from frame 5 and reaches 360°, straight
                                ' right, on frame 92.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' On frame 300, Dr is 272 + 296 = 568°, the mirror of −28°.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' The outer groups drift twice as fast. Slots 60–79 start at 264° and lose
                        ' 2° per frame from frame 5, reaching 264 − 2 × 10 = 244° by frame 14.
                        If p >= 60 And p <= 79 Then
                            ' 264° at launch gives about −3.1 in X and −29.8 in Y.
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 264 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ' The 2° steps put the heading at 262° on frame 5 and at 180°,
                                ' straight left, on frame 46.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' On frame 300, Dr is 264 − 592 = −328°, the same direction as
                                ' 32°.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Mirror of slots 60–79: 276°, then +2° per frame, 296° by frame 14.
                        If p >= 80 And p <= 99 Then
                            ' 276° at launch gives about +3.1 in X and −29.8 in Y.
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 276 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ' The heading is 278° on frame 5 and 360°, straight right, on
                                ' frame 46.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' On frame 300, Dr is 276 + 592 = 868°, the mirror of −328°.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' 258°, then −2° per frame, 238° by frame 14.
                        If p >= 100 And p <= 119 Then
                            ' 258° at launch gives about −6.2 in X and −29.3 in Y.
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 258 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ' The heading is 256° on frame 5 and 180° on frame 43.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' 282°, then +2° per frame, 302° by frame 14.
                        If p >= 120 And p <= 139 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 282° at launch gives about +6.2 in X and −29.3 in Y.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 282 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ' The heading is 284° on frame 5 and 360° on frame 43.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' 246°, then −2° per frame. This is the widest pair, together with 294°
                        ' below.
                        If p >= 140 And p <= 159 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 246° gives about −12.2 in X and −27.4 in Y.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 246 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ' The heading is 244° on frame 5, 226° on frame 14 and 180° on
                                ' frame 37.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' 294°, then +2° per frame, 314° by frame 14.
                        If p >= 160 And p <= ch_Jiki1_1_Shot1_1_MAX Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 294° gives about +12.2 in X and −27.4 in Y.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 294 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ' The heading is 296° on frame 5 and 360° on frame 37.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                    End If
                    ' Level 4 of ship 2 keeps the drifting fan for slots 0–139 and uses ship 1's
                    ' 130°/50° curl from slot 140 up. Drt was already advanced above, so these
                    ' branches read it without adding 1.
                    If ch_Jiki1_1_Shot1_1_No = 4 Then
                        ' Slots 0–139 at level 4 repeat the level 1–3 drift with the same
                        ' thresholds. A change among levels 1 and 4 leaves these groups on their
                        ' paths.
                        If p >= 0 And p <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 3 * Math.PI / 2
                        End If
                        ' This is the 268° drift, reading the shared counter: 258° on frame 14 and
                        ' −28° on frame 300.
                        If p >= 20 And p <= 39 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 268 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 40 And p <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 272 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the 264° drift at 2° per frame: 180° on frame 46.
                        If p >= 60 And p <= 79 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 264 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 80 And p <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 276 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the 258° drift at 2° per frame: 180° on frame 43.
                        If p >= 100 And p <= 119 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 258 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 120 And p <= 139 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 282 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Ship 2 advances Drt for every active slot, so a shot in this group at
                        ' levels 1–3 was already counting while it drifted from 246°. If the level
                        ' rises to 4 mid-flight with Drt above 4, the 130° start is skipped. The
                        ' +15° or +1° turns are then added to the drift heading instead.
                        If p >= 140 And p <= 159 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 130° gives about −19.3 in X and +23.0 in Y, as for ship 1.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 130 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' At levels 1–3 this group drifted from 294° while counting. The same
                        ' carry-over applies here: if the 50° start is skipped, the −15° and −1°
                        ' turns are added to the drift heading.
                        If p >= 160 And p <= ch_Jiki1_1_Shot1_1_MAX Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 50 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                    End If
                    ' Level 5 of ship 2 uses the drifting fan for slots 0–99, ship 1's 140°/40°
                    ' curls for slots 100–139, and the 130°/50° curls from slot 140 up.
                    If ch_Jiki1_1_Shot1_1_No = 5 Then
                        ' Slots 0–99 keep the drifting fan at level 5, with the same counter
                        ' thresholds as at levels 1–4.
                        If p >= 0 And p <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 3 * Math.PI / 2
                        End If
                        ' This is the 268° drift, unchanged from levels 1–4.
                        If p >= 20 And p <= 39 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 268 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 40 And p <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 272 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the 264° drift, unchanged from levels 1–4.
                        If p >= 60 And p <= 79 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 264 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 80 And p <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 276 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' The shared counter already counts frames, so this 140° curl runs on the
                        ' same frame numbers as ship 1's version: 284° on frame 12 and 572° on
                        ' frame 300.
                        If p >= 100 And p <= 119 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 140 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the mirror curl on the same frame numbers: −104° on frame 12 and
                        ' −392° on frame 300.
                        If p >= 120 And p <= 139 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 40 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the 130° curl, reaching 280° on frame 14 and 566° on frame 300.
                        If p >= 140 And p <= 159 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 130 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the 50° curl, reaching −100° on frame 14 and −386° on frame 300.
                        If p >= 160 And p <= ch_Jiki1_1_Shot1_1_MAX Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 50 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                    End If
                    ' Level 6 of ship 2 uses the drifting fan only for slots 0–59. The 150°/30°
                    ' swing covers slots 60–99, and the other curls cover the rest.
                    If ch_Jiki1_1_Shot1_1_No = 6 Then
                        ' Slots 0–59 keep the drifting fan at level 6.
                        If p >= 0 And p <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 3 * Math.PI / 2
                        End If
                        ' This is the 268° drift, as at levels 1–5.
                        If p >= 20 And p <= 39 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 268 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 40 And p <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 272 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the 150° swing, reading the shared counter: 285° on frame 9 and
                        ' 576° on frame 300. A slot entering from the drift with Drt above 4 skips
                        ' the 150° start.
                        If p >= 60 And p <= 79 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 150 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 27 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 10 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the 30° swing: −105° on frame 9 and −396° on frame 300.
                        If p >= 80 And p <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 30 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 27 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 10 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the same 140° curl as at level 5.
                        If p >= 100 And p <= 119 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 140 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the same 40° curl as at level 5.
                        If p >= 120 And p <= 139 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 40 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the same 130° curl as at levels 4 and 5.
                        If p >= 140 And p <= 159 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 130 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the same 50° curl as at levels 4 and 5.
                        If p >= 160 And p <= ch_Jiki1_1_Shot1_1_MAX Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 50 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                    End If
                    ' Level 7 of ship 2 curls every group except slots 0–19. The 20–59 pairs have
                    ' a lead-in one frame longer than at ship 1's level 7.
                    If ch_Jiki1_1_Shot1_1_No = 7 Then
                        ' This is the only fixed heading at ship 2's level 7.
                        If p >= 0 And p <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 3 * Math.PI / 2
                        End If
                        If p >= 20 And p <= 39 Then
                            ' For ship 2 the 165° lead-in holds for frames 1–4, not 1–3 as for
                            ' ship 1, and the +42° turns fall on frames 5–7. The heading reaches
                            ' 291° one frame later than for ship 1, then turns +1° per frame from
                            ' frame 8.
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' Four frames at 165° move the shot about 116 pixels left and 31
                                ' down before it starts turning.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 165 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 7 Then
                                ' The heading is 207° on frame 5, 249° on frame 6 and 291° on
                                ' frame 7.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 42 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 8 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' Frames 8–300 are 293 frames, so Dr reaches 291 + 293 = 584° on
                                ' frame 300, one degree short of ship 1's 585°.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 40 And p <= 59 Then
                            ' Mirror of slots 20–39 for ship 2: 15°, then −42° on frames 5–7 to
                            ' −111° (249°), then −1° per frame from frame 8.
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' Four frames at 15° move the shot about 116 pixels right and 31
                                ' down.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 7 Then
                                ' The heading is −27° on frame 5 and −69° on frame 6.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 42 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 8 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' On frame 300, Dr is −111 − 293 = −404°, the mirror of 584°.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' From slot 60 up, level 7 of ship 2 repeats level 6's curls on the same
                        ' frame numbers.
                        If p >= 60 And p <= 79 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 150 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 27 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 10 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 80 And p <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 30 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 27 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 10 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 100 And p <= 119 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 140 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 120 And p <= 139 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 40 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 140 And p <= 159 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 130 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 160 And p <= ch_Jiki1_1_Shot1_1_MAX Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 50 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 14 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 15 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 15 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 1 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                    End If
                End If
                ' Ship 3. As with ship 2, Drt is advanced once for every active slot before the
                ' level branches, so slots 0–19 never have their counter reset.
                If m_Jiki_No = 3 Then
                    ' The speed is the same 30 pixels as for the other ships and is rewritten on
                    ' every frame.
                    ch_Jiki1_1_Shot1_1_Dx(p) = 30
                    ch_Jiki1_1_Shot1_1_Dy(p) = 30
                    ' Because the counter is advanced here, every group below sees it already at 1
                    ' on a shot's first frame. The Drt = 1 tests of the looping groups rely on
                    ' that.
                    ch_Jiki1_1_Shot1_1_Drt(p) += 1
                    ' Levels 1–3 of ship 3 weave. Each pair bends outward on frames 5–12, then
                    ' from frame 13 turns back the other way at the same or a higher rate, and
                    ' keeps going past its starting direction.
                    If ch_Jiki1_1_Shot1_1_No >= 1 And ch_Jiki1_1_Shot1_1_No <= 3 Then
                        ' This is the fixed straight-up group.
                        If p >= 0 And p <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 3 * Math.PI / 2
                        End If
                        ' 268° on frames 1–4, then −3° on frames 5–12 to 268 − 24 = 244°. From
                        ' frame 13 it turns +3° per frame, is back at 268° on frame 20, and keeps
                        ' turning right after that.
                        If p >= 20 And p <= 39 Then
                            ' A slot whose counter was 0 before the increment reaches this test
                            ' with 1 and takes 268°.
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 268 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ' The 3° steps turn outward: 265° on frame 5 and 244° on frame 12.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' +3° per frame over frames 13–300 (288 frames) adds 864°, more
                                ' than two full turns, on an arc of radius about 573 pixels. On
                                ' frame 300, Dr is 1108°, the same direction as 28°.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Mirror of slots 20–39: 272°, rising to 296° by frame 12, then back to
                        ' 272° on frame 20.
                        If p >= 40 And p <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 272 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ' The heading is 275° on frame 5 and 296° on frame 12.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' On frame 300, Dr is 296 − 864 = −568°, the mirror of 1108°.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' 262°, then −4° × 8 to 230° by frame 12, then +5° per frame, reaching
                        ' 270° (straight up) on frame 20 (230 + 8 × 5).
                        If p >= 60 And p <= 79 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 262° gives about −4.2 in X and −29.7 in Y.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 262 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ' The heading is 258° on frame 5 and 230° on frame 12.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 4 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' 5° per frame gives an arc of radius about 344 pixels. Over
                                ' frames 13–300, Dr grows by 1440°, exactly four turns. On frame
                                ' 300 it is 1670°, the same direction as the 230° it held on frame
                                ' 12.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 5 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Mirror of slots 60–79: 278°, then 310° by frame 12, then 270° on frame
                        ' 20 (310 − 40).
                        If p >= 80 And p <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 278° gives about +4.2 in X and −29.7 in Y.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 278 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ' The heading is 282° on frame 5 and 310° on frame 12.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 4 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' On frame 300, Dr is 310 − 1440 = −1130°, the same direction as
                                ' 310°.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 5 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' 254°, then 222° by frame 12, then 262° on frame 20.
                        If p >= 100 And p <= 119 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 254° gives about −8.3 in X and −28.8 in Y.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 254 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 4 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' After 1440° of turning, Dr on frame 300 points the same way as
                                ' the 222° it held on frame 12.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 5 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' 286°, then 318° by frame 12, then 278° on frame 20.
                        If p >= 120 And p <= 139 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 286° gives about +8.3 in X and −28.8 in Y.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 286 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 4 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 5 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' 248°, then 216° by frame 12, then 256° on frame 20.
                        If p >= 140 And p <= 159 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 248° gives about −11.2 in X and −27.8 in Y.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 248 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 4 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 5 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' 292°, then 324° by frame 12, then 284° on frame 20.
                        If p >= 160 And p <= ch_Jiki1_1_Shot1_1_MAX Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ' 292° gives about +11.2 in X and −27.8 in Y.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 292 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 4 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 5 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                    End If
                    ' Level 4 of ship 3 keeps the weave for slots 0–139. From slot 140 up, shots
                    ' loop from straight down instead of using the 130°/50° curl of ships 1 and 2.
                    If ch_Jiki1_1_Shot1_1_No = 4 Then
                        ' Levels 1–4 of ship 3 give identical weaves for slots 0–139, so a level
                        ' change among them leaves those shots on their paths.
                        If p >= 0 And p <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 3 * Math.PI / 2
                        End If
                        If p >= 20 And p <= 39 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 268 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 40 And p <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 272 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the 262° weave, as at levels 1–3.
                        If p >= 60 And p <= 79 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 262 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 4 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 5 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 80 And p <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 278 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 4 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 5 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 100 And p <= 119 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 254 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 4 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 5 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 120 And p <= 139 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 286 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 4 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 5 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 140 And p <= 159 Then
                            ' Only Drt = 1 sets the start heading of 90°, which points straight
                            ' down (sin 90° = 1 adds +30 to Py). If the counter is already past 1
                            ' when this branch first runs, the start heading is skipped and the
                            ' turn adds to whatever Dr held.
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ' Nothing else in this group assigns Dr outright. Every later
                                ' frame adds to this value, so the whole loop is measured from
                                ' 90°.
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            ' Frames 2–11 turn +18° each, 10 × 18 = 180°, so on frame 11 the shot
                            ' points straight up (270°). It then keeps turning +2° per frame.
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 11 Then
                                ' The heading is 108° on frame 2, 180° (straight left) on frame 6
                                ' and 270° on frame 11. The shot drops and swings left before it
                                ' climbs.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 12 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' Frames 12–300 are 289 frames, adding 578° on an arc of radius
                                ' about 859 pixels. On frame 300, Dr is 848°, the same direction
                                ' as 128°.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ' The 90° start returns only because the shared increment brings
                                ' Drt to exactly 1 on the next frame.
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Mirror of slots 140–159: 90° − 180° = −90°, the same straight-up
                        ' direction reached by turning the other way, then −2° per frame.
                        If p >= 160 And p <= ch_Jiki1_1_Shot1_1_MAX Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 11 Then
                                ' The heading is 72° on frame 2, 0° (straight right) on frame 6
                                ' and −90° on frame 11.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 12 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' On frame 300, Dr is −90 − 578 = −668°, the mirror of 848°.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                    End If
                    ' Level 5 of ship 3 weaves for slots 0–99 and loops from 90° from slot 100 up.
                    If ch_Jiki1_1_Shot1_1_No = 5 Then
                        ' This is the fixed straight-up group.
                        If p >= 0 And p <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 3 * Math.PI / 2
                        End If
                        If p >= 20 And p <= 39 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 268 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 40 And p <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 272 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the 262° weave, unchanged from levels 1–4.
                        If p >= 60 And p <= 79 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 262 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 4 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 5 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 80 And p <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 278 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 4 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 5 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' 90° on frame 1, then +23° on frames 2–9 (8 × 23 = 184°) to 274°, then
                        ' +2° per frame from frame 10.
                        If p >= 100 And p <= 119 Then
                            ' As in the other loops, the Drt = 1 test sets the start heading only
                            ' on the first counted frame.
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 9 Then
                                ' The heading is 113° on frame 2, 182° on frame 5 and 274° on
                                ' frame 9. The step is bigger than the 18° loop, so the shot turns
                                ' over in fewer frames.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 23 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 10 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' Frames 10–300 are 291 frames, adding 582°. On frame 300, Dr is
                                ' 856°, the same direction as 136°.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Mirror of slots 100–119: 90° − 184° = −94°, i.e. 266°, then −2° per
                        ' frame.
                        If p >= 120 And p <= 139 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 9 Then
                                ' The heading is 67° on frame 2, −2° on frame 5 and −94° on frame
                                ' 9.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 23 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 10 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' On frame 300, Dr is −94 − 582 = −676°, the mirror of 856°.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Same 90° loop as slots 140–159 at level 4, straight up on frame 11.
                        If p >= 140 And p <= 159 Then
                            ' This is the same 18° loop as slots 140–159 at level 4.
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 11 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 12 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the same mirrored 18° loop as slots 160 up at level 4.
                        If p >= 160 And p <= ch_Jiki1_1_Shot1_1_MAX Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 11 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 12 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                    End If
                    ' Level 6 of ship 3 weaves only for slots 0–59. From slot 60 up it loops, most
                    ' tightly in slots 60–99.
                    If ch_Jiki1_1_Shot1_1_No = 6 Then
                        ' This is the fixed straight-up group.
                        If p >= 0 And p <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 3 * Math.PI / 2
                        End If
                        If p >= 20 And p <= 39 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 268 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 40 And p <= 59 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 1 And ch_Jiki1_1_Shot1_1_Drt(p) <= 4 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 272 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 5 And ch_Jiki1_1_Shot1_1_Drt(p) <= 12 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 13 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 3 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' 90°, then +36° on frames 2–6 (5 × 36 = 180°), so the shot points
                        ' straight up on frame 6, then turns +2° per frame from frame 7.
                        If p >= 60 And p <= 79 Then
                            ' This is the tightest loop in the table. The full 180° is covered in
                            ' five steps, so the shot goes from straight down to straight up in
                            ' six frames.
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 6 Then
                                ' The heading is 126° on frame 2, 198° on frame 4 and 270° on
                                ' frame 6.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 36 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 7 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' Frames 7–300 are 294 frames, adding 588°. On frame 300, Dr is
                                ' 858°, the same direction as 138°.
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Mirror of slots 60–79: 90° − 180° = −90°, straight up on frame 6, then
                        ' −2° per frame.
                        If p >= 80 And p <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 6 Then
                                ' The heading is 54° on frame 2, −18° on frame 4 and −90° on frame
                                ' 6.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 36 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 7 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ' On frame 300, Dr is −90 − 588 = −678°, the mirror of 858°.
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Same 23° loop as slots 100–119 at level 5.
                        If p >= 100 And p <= 119 Then
                            ' This group's loop continues unchanged when ship 3 moves among levels
                            ' 5, 6 and 7.
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 23 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 10 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 120 And p <= 139 Then
                            ' This is the mirrored 23° loop, as at level 5.
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 23 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 10 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 140 And p <= 159 Then
                            ' This is the 18° loop, as at levels 4 and 5.
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 11 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 12 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        If p >= 160 And p <= ch_Jiki1_1_Shot1_1_MAX Then
                            ' This is the mirrored 18° loop, as at levels 4 and 5.
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 11 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 12 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                    End If
                    ' At level 7 of ship 3, every group except slots 0–19 loops from 90°.
                    If ch_Jiki1_1_Shot1_1_No = 7 Then
                        ' This is the only fixed heading at ship 3's level 7.
                        If p >= 0 And p <= 19 Then
                            ch_Jiki1_1_Shot1_1_Dr(p) = 3 * Math.PI / 2
                        End If
                        ' Slots 20–39 use the 18° turn of slots 140–159: straight up on frame 11
                        ' (90 + 10 × 18), then +2° per frame.
                        If p >= 20 And p <= 39 Then
                            ' At levels 1–6 this group weaved from 268° while counting. A slot
                            ' crossing into level 7 mid-flight with Drt past 1 skips the 90°
                            ' start, and the +18° or +2° turns are added to its weave heading.
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 11 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 12 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' Mirror of slots 20–39: 90° − 180° on frames 2–11, then −2° per frame.
                        If p >= 40 And p <= 59 Then
                            ' The heading is 72° on frame 2, 0° on frame 6 and −90° on frame 11.
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 11 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 12 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the same 36° loop as slots 60–79 at level 6.
                        If p >= 60 And p <= 79 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 6 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 36 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 7 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the mirrored 36° loop, as at level 6.
                        If p >= 80 And p <= 99 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 6 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 36 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 7 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the 23° loop, as at levels 5 and 6.
                        If p >= 100 And p <= 119 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 23 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 10 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the mirrored 23° loop, as at levels 5 and 6.
                        If p >= 120 And p <= 139 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 9 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 23 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 10 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the 18° loop, as at levels 4–6.
                        If p >= 140 And p <= 159 Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 11 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 12 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) += 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                        ' This is the mirrored 18° loop, as at levels 4–6.
                        If p >= 160 And p <= ch_Jiki1_1_Shot1_1_MAX Then
                            If ch_Jiki1_1_Shot1_1_Drt(p) = 1 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) = 90 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 2 And ch_Jiki1_1_Shot1_1_Drt(p) <= 11 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 18 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 12 And ch_Jiki1_1_Shot1_1_Drt(p) <= 300 Then
                                ch_Jiki1_1_Shot1_1_Dr(p) -= 2 * Math.PI / 180
                            End If
                            If ch_Jiki1_1_Shot1_1_Drt(p) >= 301 Then
                                ch_Jiki1_1_Shot1_1_Drt(p) = 0
                            End If
                        End If
                    End If
                End If

                ' The heading was set above for this frame, so a new angle takes effect in this
                ' same frame's move.
                ch_Jiki1_1_Shot1_1_Px(p) += ch_Jiki1_1_Shot1_1_Dx(p) * Math.Cos(ch_Jiki1_1_Shot1_1_Dr(p))
                ' Y grows downward on a Windows Forms surface. A heading of 270° (sin = −1)
                ' therefore lowers Py by 30 each frame and moves the shot up, while 90° moves it
                ' down.
                ch_Jiki1_1_Shot1_1_Py(p) += ch_Jiki1_1_Shot1_1_Dy(p) * Math.Sin(ch_Jiki1_1_Shot1_1_Dr(p))
                ' The bounds test uses the position after this frame's move, and every comparison
                ' is inclusive. A shot is dropped at X ≤ −300 + WG or X ≥ FieldWidth + 300 + WG, or at Y
                ' ≤ −100 or Y ≥ FieldHeight + 300. The margin past FieldHeight is 300, while the margin above 0
                ' is only 100.
                If ch_Jiki1_1_Shot1_1_Px(p) <= -300 + WG Or ch_Jiki1_1_Shot1_1_Px(p) >= FieldWidth + 300 + WG Or ch_Jiki1_1_Shot1_1_Py(p) <= -100 Or ch_Jiki1_1_Shot1_1_Py(p) >= FieldHeight + 300 Then
                    ' Besides being deactivated, the shot is parked at (−5550, −5550). The enemy
                    ' tests below still run in this same frame, using the parked position.
                    ch_Jiki1_1_Shot1_1_Px(p) = Er5550
                    ' Py gets the same Er5550 value as Px, so the slot is parked at one fixed
                    ' point however it left the bounds.
                    ch_Jiki1_1_Shot1_1_Py(p) = Er5550
                    ' Clearing Active stops every update for this slot from the next call on,
                    ' since the slot then fails the Active = 1 test. Drt keeps its value.
                    ch_Jiki1_1_Shot1_1_Active(p) = 0
                End If

                ' z runs 0 to 64 inclusive. ch_Teki1_1_Px, ch_Teki1_1_Py and ch_Teki1_1_BonBon
                ' therefore need at least 65 entries. Of the 58–424 ranges below, only enemies
                ' 58–64 are ever reached. The loop does not stop after a hit, so one shot can mark
                ' several enemies in the same frame, and enemies later in the loop are still
                ' tested after Active has been cleared.
                For z = 0 To 64

                    ' The four z ranges (0–54, 55, 56–57 and 58–424) do not overlap, so each enemy
                    ' goes through at most one of these four blocks and then the Py ≤ 190 block.
                    ' VB's And evaluates every comparison, so ch_Teki1_1_Py and ch_Teki1_1_Px are
                    ' read for each z even when an early test fails.
                    If z >= 0 And z <= 54 Then
                        ' The shot box is 30 × 30 from its (Px, Py); the enemy box is 30 wide and
                        ' 60 tall from its own position, and touching edges count as a hit. For
                        ' example, shot X 100 and enemy X 128 give 130 ≥ 128 and 100 ≤ 158, so the
                        ' X ranges overlap. Enemies 0–54 can only be hit once their Py is 190 or
                        ' more.
                        If ch_Teki1_1_Py(z) >= 190 And ch_Jiki1_1_Shot1_1_Px(p) + 30 >= ch_Teki1_1_Px(z) And ch_Jiki1_1_Shot1_1_Px(p) <= ch_Teki1_1_Px(z) + 30 And ch_Jiki1_1_Shot1_1_Py(p) + 30 >= ch_Teki1_1_Py(z) And ch_Jiki1_1_Shot1_1_Py(p) <= ch_Teki1_1_Py(z) + 60 Then
                            ' While m_Laser_On is nonzero, a hit on enemies 0–57 still removes the
                            ' shot and records Stb, but does not set BonBon.
                            If m_Laser_On = 0 Then
                                ' BonBon is only ever set to 1 here. Nothing in this method sets
                                ' it back to 0.
                                ch_Teki1_1_BonBon(z) = 1
                            End If
                            ' A hit clears Active but leaves Px and Py where they are, unlike the
                            ' off-screen removal above.
                            ch_Jiki1_1_Shot1_1_Active(p) = 0
                            ' Stb(p, z) records that shot p touched enemy z. This method only ever
                            ' sets it to 1 and never clears it.
                            ch_Jiki1_1_Shot1_1_Stb(p, z) = 1
                        End If
                    End If
                    ' Enemy 55 uses the same box sizes as enemies 0–54. Only the Py threshold
                    ' differs.
                    If z = 55 Then
                        ' Enemy 55 has a higher threshold and must be at Py 360 or more to take a
                        ' hit.
                        If ch_Teki1_1_Py(z) >= 360 And ch_Jiki1_1_Shot1_1_Px(p) + 30 >= ch_Teki1_1_Px(z) And ch_Jiki1_1_Shot1_1_Px(p) <= ch_Teki1_1_Px(z) + 30 And ch_Jiki1_1_Shot1_1_Py(p) + 30 >= ch_Teki1_1_Py(z) And ch_Jiki1_1_Shot1_1_Py(p) <= ch_Teki1_1_Py(z) + 60 Then
                            ' This is the same m_Laser_On rule as for enemies 0–54.
                            If m_Laser_On = 0 Then
                                ch_Teki1_1_BonBon(z) = 1
                            End If
                            ' As for enemies 0–54, a hit clears Active and leaves Px and Py as
                            ' they were.
                            ch_Jiki1_1_Shot1_1_Active(p) = 0
                            ch_Jiki1_1_Shot1_1_Stb(p, z) = 1
                        End If
                    End If
                    ' Or evaluates both comparisons, and only z = 56 and z = 57 enter.
                    If z = 56 Or z = 57 Then
                        ' Enemies 56 and 57 must be at Py 580 or more to take a hit.
                        If ch_Teki1_1_Py(z) >= 580 And ch_Jiki1_1_Shot1_1_Px(p) + 30 >= ch_Teki1_1_Px(z) And ch_Jiki1_1_Shot1_1_Px(p) <= ch_Teki1_1_Px(z) + 30 And ch_Jiki1_1_Shot1_1_Py(p) + 30 >= ch_Teki1_1_Py(z) And ch_Jiki1_1_Shot1_1_Py(p) <= ch_Teki1_1_Py(z) + 60 Then
                            If m_Laser_On = 0 Then
                                ch_Teki1_1_BonBon(z) = 1
                            End If
                            ch_Jiki1_1_Shot1_1_Active(p) = 0
                            ch_Jiki1_1_Shot1_1_Stb(p, z) = 1
                        End If
                    End If
                    If z >= 58 And z <= 424 Then
                        ' This uses the same box and 190 threshold as enemies 0–54. For example,
                        ' an enemy at (200, 400) and a shot at (215, 440) give 245 ≥ 200, 215 ≤
                        ' 230, 470 ≥ 400 and 440 ≤ 460, so the boxes overlap and the hit counts.
                        If ch_Teki1_1_Py(z) >= 190 And ch_Jiki1_1_Shot1_1_Px(p) + 30 >= ch_Teki1_1_Px(z) And ch_Jiki1_1_Shot1_1_Px(p) <= ch_Teki1_1_Px(z) + 30 And ch_Jiki1_1_Shot1_1_Py(p) + 30 >= ch_Teki1_1_Py(z) And ch_Jiki1_1_Shot1_1_Py(p) <= ch_Teki1_1_Py(z) + 60 Then
                            ' For enemies from 58 on, BonBon is set whatever the value of
                            ' m_Laser_On.
                            ch_Teki1_1_BonBon(z) = 1
                            ' Active is cleared for this hit as well, and the z loop continues
                            ' with the remaining enemies.
                            ch_Jiki1_1_Shot1_1_Active(p) = 0
                            ' At exactly Py 190 the Py ≤ 190 block below sets this same entry
                            ' again.
                            ch_Jiki1_1_Shot1_1_Stb(p, z) = 1
                        End If
                    End If

                    ' When the enemy is at Py 190 or above the screen top, an overlap only records
                    ' Stb. The shot stays active and BonBon is left alone. At exactly Py 190, this
                    ' block and the 190 threshold for enemies 0–54 and 58 up both apply. For enemy
                    ' 55 at Py 191–359, and enemies 56–57 at Py 191–579, neither block matches, so
                    ' an overlap records nothing.
                    If z >= 0 And z <= 424 Then
                        ' For example, an enemy at Py 150 and a shot at Py 170 overlap vertically,
                        ' since 200 ≥ 150 and 170 ≤ 210. If the X ranges also overlap, Stb(p, z)
                        ' is set while Active and BonBon keep their values.
                        If ch_Teki1_1_Py(z) <= 190 And ch_Jiki1_1_Shot1_1_Px(p) + 30 >= ch_Teki1_1_Px(z) And ch_Jiki1_1_Shot1_1_Px(p) <= ch_Teki1_1_Px(z) + 30 And ch_Jiki1_1_Shot1_1_Py(p) + 30 >= ch_Teki1_1_Py(z) And ch_Jiki1_1_Shot1_1_Py(p) <= ch_Teki1_1_Py(z) + 60 Then
                            ' If an earlier block already set Stb in this iteration, setting it
                            ' again changes nothing.
                            ch_Jiki1_1_Shot1_1_Stb(p, z) = 1
                        End If
                    End If

                Next z

            End If
        Next p

    End Sub

End Class
