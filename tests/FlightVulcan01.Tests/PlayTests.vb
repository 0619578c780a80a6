''' <summary>
''' Plays Form1 one tick at a time through GameDriver and checks its public fields: craft selection,
''' the stage timeline, movement and shots, enemy bullets and kills, lives, option keys, mouse
''' control and music. Most tests start at stage 1 under control through StartStageOne and run
''' inside Play, so the window closes even when an assertion fails. Some tests write fields or call
''' the Put and Set methods directly to place a bullet at a known point, then tick and read back its
''' position, angle or flags.
''' </summary>
Public Class PlayTests
    <Fact>
    Public Sub CraftSelect()
        Play(StartGame(),
            Sub(Game)
                ' Ticks through the title to time 50 on stage 0, the first point at which this
                ' test presses keys in the craft select.
                TickUntil(Game, Function() Game.m_Back_No = 0 And Game.m_GameTime = 50)
                KeyDown(Game, Keys.Right)
                Assert.Equal(1, Game.m_Jiki_No)
                ' At time 150, Right moves from craft 1 to 2 and Up moves to 3.
                TickUntil(Game, Function() Game.m_GameTime = 150)
                KeyDown(Game, Keys.Right)
                Assert.Equal(2, Game.m_Jiki_No)
                KeyDown(Game, Keys.Up)
                Assert.Equal(3, Game.m_Jiki_No)
                KeyDown(Game, Keys.Z)
                Assert.Equal(1, Game.m_Jiki_No)
                ' Starting from craft 1, two clicks leave craft 2.
                Click(Game)
                Click(Game)
                Assert.Equal(2, Game.m_Jiki_No)
                ' The menu item picks craft 3 directly, and that choice carries into stage 1.
                Game.JikiType3ToolStripMenuItem.PerformClick()
                Assert.Equal(3, Game.m_Jiki_No)
                ' The chosen craft plays stage 1 with its four pods.
                TickUntil(Game, Function() Game.m_Back_No = 1 And Game.m_GameTime = 300)
                Assert.Equal(3, Game.m_Jiki_No)
                ' Pod index 3 sits 145 pixels right of the craft's x, which is the craft's 25 plus
                ' a further 120.
                Assert.Equal(Game.ch_Jiki1_1_Px + 25 + 120, Game.ch_Jiki1_1_Op1_1_Px(3))
                ' Z, X and C pick a craft at any time.
                KeyDown(Game, Keys.X)
                Assert.Equal(2, Game.m_Jiki_No)
                KeyDown(Game, Keys.C)
                Assert.Equal(3, Game.m_Jiki_No)
            End Sub)
    End Sub

    ''' <summary>Plays Stage up to its last tick, then checks that the next tick leaves it.</summary>
    Private Sub EndsAt(Game As Form1, Stage As Integer, LastTick As Integer, NextStage As Integer, NextTime As Integer)
        ' Setting the clock two below LastTick means the first tick must keep Stage and the second
        ' must switch. For stage 1, the test starts at 5048; the first tick stays on stage 1 and
        ' the second gives stage 2 at time 1.
        Game.m_GameTime = LastTick - 2
        Tick(Game)
        Assert.Equal(Stage, Game.m_Back_No)
        Tick(Game)
        Assert.Equal(NextStage, Game.m_Back_No)
        Assert.Equal(NextTime, Game.m_GameTime)
    End Sub

    <Fact>
    Public Sub StageTimeline()
        Play(StartStageOne(),
            Sub(Game)
                EndsAt(Game, 1, 5050, 2, 1)
                ' Stage 2 runs for 300 ticks before the menu jumps to stage 3.
                Tick(Game, 300)
                Game.Stage3ToolStripMenuItem.PerformClick()
                EndsAt(Game, 3, 4750, 4, 1)
                Game.StageEndToolStripMenuItem.PerformClick()
                Tick(Game, 300)
                ' The End item leads to stage 5, whose last tick is 5800. Leaving it returns to
                ' stage 0 with the clock at -1200.
                EndsAt(Game, 5, 5800, 0, -1200)
            End Sub)
    End Sub

    Private Function ActiveShots(Game As Form1) As Integer
        ' Counts the slots of the craft's shot array flagged 1; any other value is not counted.
        Return Game.ch_Jiki1_1_Shot1_1_Active.Count(Function(Active) Active = 1)
    End Function

    <Fact>
    Public Sub MovingAndFiring()
        Play(StartStageOne(),
            Sub(Game)
                Dim Px As Integer = Game.ch_Jiki1_1_Px
                ' Holding Right moves the craft on each tick, not just once per key press.
                KeyDown(Game, Keys.Right)
                Tick(Game)
                Assert.True(Game.ch_Jiki1_1_Px > Px)
                Px = Game.ch_Jiki1_1_Px
                Tick(Game)
                Assert.True(Game.ch_Jiki1_1_Px > Px)
                KeyUp(Game, Keys.Right)
                Px = Game.ch_Jiki1_1_Px
                Tick(Game, 3)
                Assert.Equal(Px, Game.ch_Jiki1_1_Px)

                Assert.Equal(0, ActiveShots(Game))
                ' Space selects shot type 1 at once, and shots appear over the following ticks.
                KeyDown(Game, Keys.Space)
                Assert.Equal(1, Game.ch_Jiki1_1_Shot1_1_No)
                Tick(Game, 10)
                Dim Fired As Integer = ActiveShots(Game)
                Assert.True(Fired > 0)
                KeyUp(Game, Keys.Space)
                ' With Space released, the active count may only stay or fall over ten ticks as
                ' shots retire.
                For i As Integer = 1 To 10
                    Tick(Game)
                    Assert.True(ActiveShots(Game) <= Fired)
                    Fired = ActiveShots(Game)
                Next
                Dim ShotNo As Integer = 2
                ' V, B, N, M, D and F select shot types 2 to 7 in that order, each on KeyDown.
                For Each Key As Keys In {Keys.V, Keys.B, Keys.N, Keys.M, Keys.D, Keys.F}
                    KeyDown(Game, Key)
                    Assert.Equal(ShotNo, Game.ch_Jiki1_1_Shot1_1_No)
                    Tick(Game, 5)
                    KeyUp(Game, Key)
                    ShotNo += 1
                Next
            End Sub)
    End Sub

    Private Function EnemyBulletsInFlight(Game As Form1) As Integer
        ' Sums, over every public field named ch_Teki1_1_..._active, the cells equal to 1. Each
        ' such field must be a two-dimensional Integer array, or the cast fails.
        Return GetType(Form1).GetFields().Where(Function(Field) Field.Name.StartsWith("ch_Teki1_1_") And Field.Name.EndsWith("_active")) _
            .Sum(Function(Field) CType(Field.GetValue(Game), Integer(,)).Cast(Of Integer)().Count(Function(Active) Active = 1))
    End Function

    <Fact>
    Public Sub EnemiesEnterFireAndFallToShots()
        Play(StartStageOne(),
            Sub(Game)
                ' The background's y changes on the next tick, so scrolling runs on stage 1.
                Dim BackPy As Integer = Game.ch_Back0_0_0_Py
                Tick(Game)
                Assert.NotEqual(BackPy, Game.ch_Back0_0_0_Py)
                KeyDown(Game, Keys.I)
                TickUntil(Game, Function() EnemyBulletsInFlight(Game) > 0)
                Assert.Contains(1, Game.ch_Teki1_1_Active)
                KeyDown(Game, Keys.Space)
                ' Fires until the first kill; the kill must add to the score, and the high score
                ' equals it after one more tick.
                TickUntil(Game, Function() Game.m_Gekituisuu > 0)
                Assert.True(Game.m_Score_p1 > 0)
                Tick(Game)
                Assert.Equal(Game.m_Score_p1, Game.m_HiScore_p1)
                ' A shot of craft 19 weaves around straight down instead of flying straight.
                Game.ch_Teki1_1_C_V1_Val0_0_0_active(19, 0) = 0
                Game.PutTeki1_1_C_V1_Val0_0_0(19, 0)
                Game.ch_Teki1_1_C_V1_Val0_0_0_x(19, 0) = Game.WG + 100
                Game.ch_Teki1_1_C_V1_Val0_0_0_y(19, 0) = 100
                Tick(Game, 10)
                Assert.Equal(1, Game.ch_Teki1_1_C_V1_Val0_0_0_active(19, 0))
                ' After ten ticks the angle is straight down (0.5π) plus 7 × 1.6 degrees, about
                ' 1.5708 + 0.1955 = 1.7663 radians, checked to six decimals.
                Assert.Equal(0.5 * Math.PI + 7 * 1.6 * Math.PI / 180, Game.ch_Teki1_1_C_V1_Val0_0_0_dr(19, 0), 6)
                ' On stage 4 a shot of craft 35's pairs bends away from straight down.
                Game.Stage4ToolStripMenuItem.PerformClick()
                ' Two ticks run on stage 4 before slot (35, 0) is filled and placed.
                Tick(Game, 2)
                Game.PutTeki1_1_C_V2_Val4_0_0(35, 0)
                Game.ch_Teki1_1_C_V2_Val4_0_0_x(35, 0) = Game.WG + 100
                Game.ch_Teki1_1_C_V2_Val4_0_0_y(35, 0) = 100
                Tick(Game, 10)
                ' Here the angle has turned 6 degrees the other way: 1.5708 − 0.1047 ≈ 1.4661
                ' radians.
                Assert.Equal(0.5 * Math.PI - 6 * Math.PI / 180, Game.ch_Teki1_1_C_V2_Val4_0_0_dr(35, 0), 6)
            End Sub)
    End Sub

    <Fact>
    Public Sub HitsTakeLivesUntilGameOver()
        Play(StartStageOne(),
            Sub(Game)
                ' Setting ch_Jiki1_1_BonBon to 1 marks a hit; lives stay at 5 for 20 ticks and
                ' drop to 4 on the 21st.
                Game.ch_Jiki1_1_BonBon = 1
                Tick(Game, 20)
                Assert.Equal(5, Game.m_Jiki_Suu)
                Tick(Game)
                Assert.Equal(4, Game.m_Jiki_Suu)
                Tick(Game, 90)

                ' With one life set, the same hit takes the lives to 0 and sets ch_Jiki1_1_Active
                ' to 2. After 181 more ticks, lives are back at 5 and Active is 1.
                Game.JikiSuu1ToolStripMenuItem.PerformClick()
                Game.ch_Jiki1_1_BonBon = 1
                Tick(Game, 21)
                Assert.Equal(0, Game.m_Jiki_Suu)
                Assert.Equal(2, Game.ch_Jiki1_1_Active)
                Tick(Game, 181)
                Assert.Equal(5, Game.m_Jiki_Suu)
                Assert.Equal(1, Game.ch_Jiki1_1_Active)

                KeyDown(Game, Keys.I)
                Game.ch_Jiki1_1_BonBon = 1
                Tick(Game, 30)
                Assert.Equal(5, Game.m_Jiki_Suu)
            End Sub)
    End Sub

    <Fact>
    Public Sub V36BulletsMoveRetireAndHit()
        Play(StartStageOne(),
            Sub(Game)
                ' Enemy 14 is placed at (600, 200) so its V36 bullets are set from a known enemy
                ' position.
                Game.ch_Teki1_1_Px(14) = 600
                Game.ch_Teki1_1_Py(14) = 200
                ' These two calls fill index 0 of both the Val0_0_0 and the Val0_0_1 arrays for
                ' enemy 14.
                Game.SetTeki1_1_V36_Val0_0_0(14)
                Game.SetTeki1_1_V36_Val0_0_0(14)
                Assert.Equal(1, Game.ch_Teki1_1_V36_Val0_0_0_active(14, 0))
                Assert.Equal(1, Game.ch_Teki1_1_V36_Val0_0_1_active(14, 0))
                Dim Y0 As Double = Game.ch_Teki1_1_V36_Val0_0_0_y(14, 0)
                Dim Y1 As Double = Game.ch_Teki1_1_V36_Val0_0_1_y(14, 0)
                ' Slot 0 heads straight up at 14 pixels a tick.
                Tick(Game)
                Assert.Equal(Y0 - 14, Game.ch_Teki1_1_V36_Val0_0_0_y(14, 0), 6)
                ' The Val0_0_1 bullet climbs by the same 14 pixels in that tick.
                Assert.Equal(Y1 - 14, Game.ch_Teki1_1_V36_Val0_0_1_y(14, 0), 6)
                ' Within 30 ticks the Val0_0_1 bullet retires, and by then the Val0_0_0 bullet has
                ' too.
                TickUntil(Game, Function() Game.ch_Teki1_1_V36_Val0_0_1_active(14, 0) = 0, 30)
                Assert.Equal(0, Game.ch_Teki1_1_V36_Val0_0_0_active(14, 0))

                ' The next pair of calls fills index 1 of Val0_0_1, not the freed index 0.
                Game.SetTeki1_1_V36_Val0_0_0(14)
                Game.SetTeki1_1_V36_Val0_0_0(14)
                Assert.Equal(1, Game.ch_Teki1_1_V36_Val0_0_1_active(14, 1))
                ' Placing the bullet at the craft's x + 25 and y + 50 makes the next tick record a
                ' hit in ch_Jiki1_1_BonBon.
                Game.ch_Teki1_1_V36_Val0_0_1_x(14, 1) = Game.ch_Jiki1_1_Px + 25
                Game.ch_Teki1_1_V36_Val0_0_1_y(14, 1) = Game.ch_Jiki1_1_Py + 50
                Assert.Equal(0, Game.ch_Jiki1_1_BonBon)
                Tick(Game)
                Assert.Equal(1, Game.ch_Jiki1_1_BonBon)
            End Sub)
    End Sub

    Private Function GaugeRingAt(Game As Form1, Y As Integer) As Boolean
        ' Reads the canvas pixel at x 350 and compares its ARGB with yellow. The gauge checks use
        ' y 110 for its upper place and 560 for its lower.
        Return CType(Game.BackgroundImage, Bitmap).GetPixel(350, Y).ToArgb() = Color.Yellow.ToArgb()
    End Function

    <Fact>
    Public Sub OptionKeys()
        ' This test is not wrapped in Play because Escape at the end closes the form, which the
        ' last assertion checks through IsDisposed.
        Dim Game As Form1 = StartStageOne()
        ' F2 shows the gauge, F4 moves it down and F3 back up; F1 hides it.
        KeyDown(Game, Keys.F2)
        KeyDown(Game, Keys.F4)
        Tick(Game)
        Assert.True(GaugeRingAt(Game, 560))
        Assert.False(GaugeRingAt(Game, 110))
        KeyDown(Game, Keys.F3)
        Tick(Game)
        Assert.True(GaugeRingAt(Game, 110))
        KeyDown(Game, Keys.F1)
        Tick(Game)
        Assert.False(GaugeRingAt(Game, 110))

        ' S stops the timer and A starts it again.
        KeyDown(Game, Keys.S)
        Assert.False(Game.Timer1.Enabled)
        KeyDown(Game, Keys.A)
        Assert.True(Game.Timer1.Enabled)
        KeyDown(Game, Keys.Escape)
        Assert.True(Game.IsDisposed)
    End Sub

    <Fact>
    Public Sub MouseMovesCraftAndClicksCycleShots()
        Play(StartStageOne(),
            Sub(Game)
                ' The first move sets a reference point. The second, 40 right and 20 up, moves the
                ' craft by the same amount, so mouse control is relative.
                MouseMove(Game, 600, 500)
                Dim Px As Integer = Game.ch_Jiki1_1_Px
                Dim Py As Integer = Game.ch_Jiki1_1_Py
                MouseMove(Game, 640, 480)
                Assert.Equal(Px + 40, Game.ch_Jiki1_1_Px)
                Assert.Equal(Py - 20, Game.ch_Jiki1_1_Py)

                ' Each click steps the shot type from 1 through 7, and the eighth click wraps back
                ' to 1.
                For ShotNo As Integer = 1 To 7
                    Click(Game)
                    Assert.Equal(ShotNo, Game.ch_Jiki1_1_Shot1_1_No)
                Next
                Click(Game)
                Assert.Equal(1, Game.ch_Jiki1_1_Shot1_1_No)

                ' With mouse play off, moves and clicks leave the position and shot type as they
                ' were.
                Game.MousePlayOffToolStripMenuItem.PerformClick()
                MouseMove(Game, 500, 400)
                Assert.Equal(Px + 40, Game.ch_Jiki1_1_Px)
                Click(Game)
                Assert.Equal(1, Game.ch_Jiki1_1_Shot1_1_No)
            End Sub)
    End Sub

    Private Function Track() As String
        ' Reads the private SoundPlayer field of My.Computer.Audio by reflection; Single requires
        ' exactly one such field, and the file name of its SoundLocation names the track.
        Dim Audio As Object = FlightVulcan01.My.MyProject.Computer.Audio
        Dim Player = Audio.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Single(Function(Field) Field.FieldType Is GetType(Media.SoundPlayer))
        Return IO.Path.GetFileName(CType(Player.GetValue(Audio), Media.SoundPlayer).SoundLocation)
    End Function

    <Fact>
    Public Sub EachStageStartsItsTrack()
        Play(StartGame(),
            Sub(Game)
                Tick(Game, 2)
                Assert.Equal("SoundBgm00.wav", Track())
                Dim Stages = {Game.Stage1ToolStripMenuItem, Game.Stage2ToolStripMenuItem, Game.Stage3ToolStripMenuItem, Game.Stage4ToolStripMenuItem, Game.StageEndToolStripMenuItem}
                ' For each stage item, 200 ticks still play the previous track and the 201st
                ' starts the stage's own. For No = 3 that is SoundBgm02.wav, then SoundBgm03.wav;
                ' StageEnd gives SoundBgm05.wav.
                For No As Integer = 1 To 5
                    Stages(No - 1).PerformClick()
                    Tick(Game, 200)
                    Assert.Equal("SoundBgm0" & (No - 1) & ".wav", Track())
                    Tick(Game)
                    Assert.Equal("SoundBgm0" & No & ".wav", Track())
                Next
            End Sub)
    End Sub
End Class
