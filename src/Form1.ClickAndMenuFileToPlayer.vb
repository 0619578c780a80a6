' Event handlers for the main game form. They turn mouse clicks and menu picks into shared game
' settings: the shot pattern (ch_Jiki1_1_Shot1_1_No with its flag ch_Jiki1_1_Shot1_1_Py_Ft), the
' player type (m_Jiki_No), the stage (m_Back_No, reset together with m_GameTime), the border
' style, the Timer1 tick interval and m_Jiki_Suu. A click changes the shot or player counter only
' while m_GameTime is inside a fixed window, so the stage items that reset m_GameTime also decide
' when clicks take effect again. Each menu group works like a radio group: an item applies its
' value only while it is checked, then unchecks every sibling in its group.
Imports System.Media

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only while m_Mouse_On is 1. Two counters advance here in separate time windows.
    ''' Click_Shot_No is incremented for m_GameTime 291 to 4900 (1200 * 4 + 100). Click_Jiki_No is
    ''' incremented for m_GameTime 1 to 200. The windows do not overlap, so one click advances at
    ''' most one counter. Outside the shot window the shot branches still run with the unchanged
    ''' counter, which re-applies the current shot number and sets the flag to 1 again.
    ''' </summary>
    Private Sub Form1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click

        '** クリックしている場合 **
        If (m_Mouse_On = 1) Then

            'ゲーム開始時間の持続時間中ならば
            If (m_GameTime >= 291) And (m_GameTime <= 1200 * 4 + 100) Then
                'ショット番号を"１"プラスする
                Click_Shot_No += 1
            End If
            '*** ショット番号切り替え ***
            If (Click_Shot_No = 0) Then
                ' Counter values 0 and 1 both choose shot 1. So the reset state left by the
                ' overflow block below, and the first click after it, give the same shot.
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
            End If

            If (Click_Shot_No = 1) Then
                ' Every branch sets the Py_Ft flag to 1 together with the number. For any counter
                ' of 0 or more, a handled click leaves the flag at 1.
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
            End If

            ' From 2 upward the shot number equals the counter. For example, a counter of 2 gives
            ' shot 2, and the same holds up to 12.
            If (Click_Shot_No = 2) Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 2
            End If

            If (Click_Shot_No = 3) Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 3
            End If

            If (Click_Shot_No = 4) Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 4
            End If

            If (Click_Shot_No = 5) Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 5
            End If

            If (Click_Shot_No = 6) Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 6
            End If

            If (Click_Shot_No = 7) Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 7
            End If

            ' Branches 8 through 12 set their number here. The overflow block below runs later in
            ' the same click and replaces it, so the handler never returns with a shot above 7.
            If (Click_Shot_No = 8) Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 8
            End If

            If (Click_Shot_No = 9) Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 9
            End If

            If (Click_Shot_No = 10) Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 10
            End If

            If (Click_Shot_No = 11) Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 11
            End If

            If (Click_Shot_No = 12) Then
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 12
            End If

            '*********************************************************
            '								   *** ショット番号があふれた場合
            '*********************************************************
            If (Click_Shot_No >= 8) Then
                ' Overflow wrap. Starting from 0, in-window clicks give counters 1 to 7 and shots
                ' 1 to 7. The eighth click makes the counter 8, which lands here: the shot becomes
                ' 1 and the counter becomes 0. The next click makes the counter 1, so shot 1 is
                ' chosen again. Each full cycle therefore shows shot 1 on two clicks in a row.
                ch_Jiki1_1_Shot1_1_Py_Ft = 1
                ch_Jiki1_1_Shot1_1_No = 1
                ' Resetting to 0 rather than 1 is why the cycle repeats shot 1. Changing this
                ' value shifts which shot follows the wrap.
                Click_Shot_No = 0
            End If

            'ゲーム開始時間の持続時間中ならば
            If (m_GameTime >= 1) And (m_GameTime <= 200) Then
                'ゲームのクリック数を"１"プラスする
                Click_Jiki_No += 1
                '***（クリック数識別）***
                If (Click_Jiki_No = 0) Then
                    ' A count of 0 is reached here only if the counter held -1 before the
                    ' increment. It maps to type 1, like a count of 1.
                    m_Jiki_No = 1
                End If
                If (Click_Jiki_No = 1) Then
                    ' Counts 1, 2 and 3 select player types 1, 2 and 3.
                    m_Jiki_No = 1
                End If
                If (Click_Jiki_No = 2) Then
                    m_Jiki_No = 2
                End If
                If (Click_Jiki_No = 3) Then
                    m_Jiki_No = 3
                End If
                If (Click_Jiki_No = 4) Then
                    ' Counts 4, 5 and 6 repeat the cycle, so types run 1, 2, 3, 1, 2, 3 over the
                    ' first six clicks in the window.
                    m_Jiki_No = 1
                End If
                If (Click_Jiki_No = 5) Then
                    m_Jiki_No = 2
                End If
                If (Click_Jiki_No = 6) Then
                    m_Jiki_No = 3
                End If
                If (Click_Jiki_No >= 7) Then
                    ' A count of 7 only resets the counter to 0 and assigns no type. So on the
                    ' seventh click m_Jiki_No stays at 3 from the sixth click. The eighth click
                    ' makes the count 1 again and selects type 1.
                    Click_Jiki_No = 0
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Closes this form through the normal Form.Close path. No game state is reset first.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stage selection. InitData1_1 runs before m_Back_No and m_GameTime are set, so these two
    ''' assignments win over anything that call leaves in them. Setting m_GameTime to 0 puts the
    ''' clock just below both click windows in Form1_Click. The click counters are not reset, so
    ''' shot and player cycling resume from their old counts.
    ''' </summary>
    Private Sub Stage1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Stage1ToolStripMenuItem.Click

        ' The stage data is reset only when this item reports Checked. If the click leaves it
        ' unchecked, nothing is reinitialized, but the siblings are still cleared below.
        If (Stage1ToolStripMenuItem.Checked = True) Then
            InitData1_1()
            m_Back_No = 1
            m_GameTime = 0
        End If
        '*** メニュー凹み状態の解除 ***
        Stage2ToolStripMenuItem.Checked = False
        ' Clearing every other stage item keeps at most one stage checked. This item is not
        ' touched. If it ends up unchecked, no stage shows as checked, while m_Back_No keeps its
        ' last value.
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        StageEndToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Same steps as stage 1, with m_Back_No set to 2. The five single-stage items use the values 1
    ''' to 5.
    ''' </summary>
    Private Sub Stage2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Stage2ToolStripMenuItem.Click

        If (Stage2ToolStripMenuItem.Checked = True) Then
            InitData1_1()
            m_Back_No = 2
            m_GameTime = 0
        End If
        '*** メニュー凹み状態の解除 ***
        Stage1ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        StageEndToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Stage 3: resets data, sets m_Back_No to 3 and restarts the clock at 0.
    ''' </summary>
    Private Sub Stage3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Stage3ToolStripMenuItem.Click

        If (Stage3ToolStripMenuItem.Checked = True) Then
            InitData1_1()
            m_Back_No = 3
            m_GameTime = 0
        End If
        '*** メニュー凹み状態の解除 ***
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        StageEndToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Stage 4: resets data, sets m_Back_No to 4 and restarts the clock at 0.
    ''' </summary>
    Private Sub Stage4ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Stage4ToolStripMenuItem.Click

        If (Stage4ToolStripMenuItem.Checked = True) Then
            InitData1_1()
            m_Back_No = 4
            m_GameTime = 0
        End If
        '*** メニュー凹み状態の解除 ***
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        StageEndToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' The end stage takes m_Back_No 5, one past stage 4, and restarts the clock at 0 like the
    ''' others.
    ''' </summary>
    Private Sub StageEndToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StageEndToolStripMenuItem.Click

        If (StageEndToolStripMenuItem.Checked = True) Then
            InitData1_1()
            m_Back_No = 5
            m_GameTime = 0
        End If
        '*** メニュー凹み状態の解除 ***
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        StageAllToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' The all-stages item is the only one that uses m_Back_No 0 and a clock that does not start at
    ''' 0.
    ''' </summary>
    Private Sub StageAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StageAllToolStripMenuItem.Click

        If (StageAllToolStripMenuItem.Checked = True) Then
            InitData1_1()
            m_Back_No = 0
            ' 400 * -3 is -1200, which is 1200 below the start used by the single-stage items. At
            ' -1200 the clock is outside both click windows. Clicks change neither counter until
            ' m_GameTime reaches 1 (player window) or 291 (shot window).
            m_GameTime = 400 * -3
        End If
        '*** メニュー凹み状態の解除 ***
        Stage1ToolStripMenuItem.Checked = False
        Stage2ToolStripMenuItem.Checked = False
        Stage3ToolStripMenuItem.Checked = False
        Stage4ToolStripMenuItem.Checked = False
        StageEndToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Title bar on: while checked, the form gets the Sizable border, which shows the caption bar
    ''' and lets the window be resized. Unchecking this item does not change the border; only the
    ''' Off item switches it.
    ''' </summary>
    Private Sub TitleBarOnToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TitleBarOnToolStripMenuItem.Click

        If (TitleBarOnToolStripMenuItem.Checked = True) Then
            ' Sizable brings back the standard caption and border.
            FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        TitleBarOffToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Title bar off: while checked, FormBorderStyle None removes the caption bar and border. This
    ''' item and the On item uncheck each other, so at most one of the two stays checked.
    ''' </summary>
    Private Sub TitleBarOffToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TitleBarOffToolStripMenuItem.Click

        If (TitleBarOffToolStripMenuItem.Checked = True) Then
            FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        TitleBarOnToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Sets the player type directly. The click cycle in Form1_Click writes the same m_Jiki_No, so
    ''' whichever runs last decides the type. Click_Jiki_No is left alone, so a later click in the
    ''' window continues from its own count and can override this choice.
    ''' </summary>
    Private Sub JikiType1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles JikiType1ToolStripMenuItem.Click

        If (JikiType1ToolStripMenuItem.Checked = True) Then
            m_Jiki_No = 1
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        JikiType2ToolStripMenuItem.Checked = False
        JikiType3ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Player type 2. The other two type items are unchecked.
    ''' </summary>
    Private Sub JikiType2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles JikiType2ToolStripMenuItem.Click

        If (JikiType2ToolStripMenuItem.Checked = True) Then
            m_Jiki_No = 2
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        JikiType1ToolStripMenuItem.Checked = False
        JikiType3ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Player type 3, the highest value the click cycle also produces.
    ''' </summary>
    Private Sub JikiType3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles JikiType3ToolStripMenuItem.Click

        If (JikiType3ToolStripMenuItem.Checked = True) Then
            m_Jiki_No = 3
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        JikiType1ToolStripMenuItem.Checked = False
        JikiType2ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Manual shot choice. It writes the same two fields as Form1_Click but does not update
    ''' Click_Shot_No. The next click in the 291 to 4900 window advances the old counter and
    ''' replaces this choice. Items 1 to 7 match the range of shots that clicking can leave in
    ''' place.
    ''' </summary>
    Private Sub ShotNo1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShotNo1ToolStripMenuItem.Click
        If (ShotNo1ToolStripMenuItem.Checked = True) Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 1
        End If
        '*** メニュー凹み状態の解除 ***
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Shot 2. The flag is set to 1 as in every shot branch.
    ''' </summary>
    Private Sub ShotNo2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShotNo2ToolStripMenuItem.Click

        If (ShotNo2ToolStripMenuItem.Checked = True) Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 2
        End If
        '*** メニュー凹み状態の解除 ***
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Shot 3.
    ''' </summary>
    Private Sub ShotNo3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShotNo3ToolStripMenuItem.Click

        If (ShotNo3ToolStripMenuItem.Checked = True) Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 3
        End If
        '*** メニュー凹み状態の解除 ***
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Shot 4.
    ''' </summary>
    Private Sub ShotNo4ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShotNo4ToolStripMenuItem.Click

        If (ShotNo4ToolStripMenuItem.Checked = True) Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 4
        End If
        '*** メニュー凹み状態の解除 ***
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False


    End Sub

    ''' <summary>
    ''' Shot 5.
    ''' </summary>
    Private Sub ShotNo5ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShotNo5ToolStripMenuItem.Click

        If (ShotNo5ToolStripMenuItem.Checked = True) Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 5
        End If
        '*** メニュー凹み状態の解除 ***
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Shot 6.
    ''' </summary>
    Private Sub ShotNo6ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShotNo6ToolStripMenuItem.Click

        If (ShotNo6ToolStripMenuItem.Checked = True) Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 6
        End If
        '*** メニュー凹み状態の解除 ***
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo7ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Shot 7, the highest shot number the click wrap in Form1_Click leaves in place.
    ''' </summary>
    Private Sub ShotNo7ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShotNo7ToolStripMenuItem.Click

        If (ShotNo7ToolStripMenuItem.Checked = True) Then
            ch_Jiki1_1_Shot1_1_Py_Ft = 1
            ch_Jiki1_1_Shot1_1_No = 7
        End If
        '*** メニュー凹み状態の解除 ***
        ShotNo1ToolStripMenuItem.Checked = False
        ShotNo2ToolStripMenuItem.Checked = False
        ShotNo3ToolStripMenuItem.Checked = False
        ShotNo4ToolStripMenuItem.Checked = False
        ShotNo5ToolStripMenuItem.Checked = False
        ShotNo6ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Timer1.Interval is in milliseconds, so 5 asks for a tick about every 5 ms, roughly 200 per
    ''' second. The interval changes only while this item is checked. All fourteen other interval
    ''' items are unchecked below.
    ''' </summary>
    Private Sub Timer5ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Timer5ToolStripMenuItem.Click


        If (Timer5ToolStripMenuItem.Checked = True) Then
            Timer1.Interval = 5
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False


    End Sub

    ''' <summary>
    ''' 10 ms asks for about 100 ticks per second, half the rate of the 5 ms item.
    ''' </summary>
    Private Sub Timer10ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Timer10ToolStripMenuItem.Click


        If (Timer10ToolStripMenuItem.Checked = True) Then
            Timer1.Interval = 10
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        Timer5ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False


    End Sub

    ''' <summary>
    ''' 15 ms, about 67 ticks per second.
    ''' </summary>
    Private Sub Timer15ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Timer15ToolStripMenuItem.Click


        If (Timer15ToolStripMenuItem.Checked = True) Then
            Timer1.Interval = 15
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False


    End Sub

    ''' <summary>
    ''' 20 ms, about 50 ticks per second.
    ''' </summary>
    Private Sub Timer20ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Timer20ToolStripMenuItem.Click


        If (Timer20ToolStripMenuItem.Checked = True) Then
            Timer1.Interval = 20
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' 25 ms, about 40 ticks per second.
    ''' </summary>
    Private Sub Timer25ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Timer25ToolStripMenuItem.Click


        If (Timer25ToolStripMenuItem.Checked = True) Then
            Timer1.Interval = 25
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False


    End Sub

    ''' <summary>
    ''' 30 ms, about 33 ticks per second.
    ''' </summary>
    Private Sub Timer30ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Timer30ToolStripMenuItem.Click


        If (Timer30ToolStripMenuItem.Checked = True) Then
            Timer1.Interval = 30
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False


    End Sub

    ''' <summary>
    ''' 35 ms, about 29 ticks per second.
    ''' </summary>
    Private Sub Timer35ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Timer35ToolStripMenuItem.Click


        If (Timer35ToolStripMenuItem.Checked = True) Then
            Timer1.Interval = 35
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' 40 ms, 25 ticks per second.
    ''' </summary>
    Private Sub Timer40ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Timer40ToolStripMenuItem.Click


        If (Timer40ToolStripMenuItem.Checked = True) Then
            Timer1.Interval = 40
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' 45 ms, about 22 ticks per second.
    ''' </summary>
    Private Sub Timer45ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Timer45ToolStripMenuItem.Click


        If (Timer45ToolStripMenuItem.Checked = True) Then
            Timer1.Interval = 45
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' 50 ms, 20 ticks per second. Above this value the items go up in 10 ms steps instead of 5.
    ''' </summary>
    Private Sub Timer50ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Timer50ToolStripMenuItem.Click


        If (Timer50ToolStripMenuItem.Checked = True) Then
            Timer1.Interval = 50
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' 60 ms, about 17 ticks per second.
    ''' </summary>
    Private Sub Timer60ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Timer60ToolStripMenuItem.Click


        If (Timer60ToolStripMenuItem.Checked = True) Then
            Timer1.Interval = 60
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' 70 ms, about 14 ticks per second.
    ''' </summary>
    Private Sub Timer70ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Timer70ToolStripMenuItem.Click


        If (Timer70ToolStripMenuItem.Checked = True) Then
            Timer1.Interval = 70
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' 80 ms, 12.5 ticks per second.
    ''' </summary>
    Private Sub Timer80ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Timer80ToolStripMenuItem.Click


        If (Timer80ToolStripMenuItem.Checked = True) Then
            Timer1.Interval = 80
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' 90 ms, about 11 ticks per second.
    ''' </summary>
    Private Sub Timer90ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Timer90ToolStripMenuItem.Click


        If (Timer90ToolStripMenuItem.Checked = True) Then
            Timer1.Interval = 90
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False


    End Sub

    ''' <summary>
    ''' 100 ms, the slowest item here, 10 ticks per second.
    ''' </summary>
    Private Sub Timer100ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Timer100ToolStripMenuItem.Click


        If (Timer100ToolStripMenuItem.Checked = True) Then
            Timer1.Interval = 100
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Sets m_Jiki_Suu to 0 while checked. The other fourteen JikiSuu items, up to the 1000 item,
    ''' are unchecked, so at most one count item stays checked.
    ''' </summary>
    Private Sub JikiSuu0ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles JikiSuu0ToolStripMenuItem.Click

        If (JikiSuu0ToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu = 0
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Sets m_Jiki_Suu to 1 and unchecks the other count items.
    ''' </summary>
    Private Sub JikiSuu1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles JikiSuu1ToolStripMenuItem.Click

        If (JikiSuu1ToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu = 1
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Sets m_Jiki_Suu to 2. The value changes only when the item is checked, and unchecking it
    ''' keeps the previous count.
    ''' </summary>
    Private Sub JikiSuu2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles JikiSuu2ToolStripMenuItem.Click

        If (JikiSuu2ToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu = 2
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Sets m_Jiki_Suu to 3, with the same sibling clearing as the other count items.
    ''' </summary>
    Private Sub JikiSuu3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles JikiSuu3ToolStripMenuItem.Click

        If (JikiSuu3ToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu = 3
        Else

        End If
        '*** メニュー凹み状態の解除 ***
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False

    End Sub


End Class
