''' <summary>
''' Brings the game to stage 1 under control, then clicks right-click menu items with PerformClick.
''' Each click is checked by reading the form's fields, the timer and the open forms.
''' </summary>
Public Class MenuTests
    <Fact>
    Public Sub RightClickMenuItemsAct()
        Play(StartStageOne(),
            Sub(Game)
                ' A stage jump sets the clock to 0, and the first tick after it moves the clock to
                ' 1 without leaving stage 2.
                Game.Stage2ToolStripMenuItem.PerformClick()
                Assert.Equal(2, Game.m_Back_No)
                Assert.Equal(0, Game.m_GameTime)
                Tick(Game)
                Assert.Equal(2, Game.m_Back_No)
                Assert.Equal(1, Game.m_GameTime)

                Game.JikiSuu3ToolStripMenuItem.PerformClick()
                Assert.Equal(3, Game.m_Jiki_Suu)

                ' The Stop item toggles the timer, so two clicks return it to running.
                Game.StopToolStripMenuItem.PerformClick()
                Assert.False(Game.Timer1.Enabled)
                Game.StopToolStripMenuItem.PerformClick()
                Assert.True(Game.Timer1.Enabled)

                ' The item starts unchecked, so its first click checks it and the score stays on.
                Game.ScoreToolStripMenuItem.PerformClick()
                Assert.Equal(1, Game.m_Score_On)
                Game.ScoreToolStripMenuItem.PerformClick()
                Assert.Equal(0, Game.m_Score_On)
                Game.ScoreToolStripMenuItem.PerformClick()
                Assert.Equal(1, Game.m_Score_On)

                Game.VersionNoToolStripMenuItem.PerformClick()
                ' Single requires exactly one About box to be open after the click.
                Dim About As Version1 = Application.OpenForms.OfType(Of Version1)().Single()
                Assert.True(About.Visible)
                About.Close()
            End Sub)
    End Sub
End Class
