Public Class StartTests
    <Fact>
    Public Sub TitlePlaysThenStageOneStarts()
        Play(StartGame(),
            Sub(Game)
                ' Form1_Load enables the timer and the menu only after every picture loaded.
                Assert.True(Game.Timer1.Enabled)
                Assert.Same(Game.ContextMenuStrip1, Game.ContextMenuStrip)
                Assert.Equal(644, Game.Controls.OfType(Of PictureBox)().Count(Function(Pic) Pic.Image IsNot Nothing))
                Assert.Equal(0, Game.m_Back_No)
                Tick(Game, 200)
                Assert.Equal(0, Game.m_Back_No)
                ' Each tick shows a new canvas and releases the one it replaces.
                Dim Shown As Image = Game.BackgroundImage
                Tick(Game)
                Assert.NotSame(Shown, Game.BackgroundImage)
                Assert.Throws(Of ArgumentException)(Function() Shown.Width)
                Tick(Game, 199)
                Assert.Equal(1, Game.m_Back_No)
                Assert.Equal(201, Game.m_GameTime)
            End Sub)
    End Sub
End Class
