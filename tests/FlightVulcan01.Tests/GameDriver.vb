Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 as the program joins it: the form is shown from the folder that holds images/ and
''' sound/, ticks come through Timer1's Tick event, keys and the mouse through the form's events.
''' </summary>
Module GameDriver
    Function StartGame() As Form1
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim Game As New Form1()
        Game.Show()
        Return Game
    End Function

    ''' <summary>Ticks until Reached holds; fails after Limit ticks.</summary>
    Sub TickUntil(Game As Form1, Reached As Func(Of Boolean), Optional Limit As Integer = 2000)
        For i As Integer = 1 To Limit
            If Reached() Then Return
            Tick(Game)
        Next
        Assert.True(Reached(), "not reached in " & Limit & " ticks")
    End Sub

    ''' <summary>Plays the title and the craft select, then stage 1 until the craft is under control.</summary>
    Function StartStageOne() As Form1
        Dim Game As Form1 = StartGame()
        TickUntil(Game, Function() Game.m_Back_No = 1 And Game.m_GameTime = 291)
        Return Game
    End Function

    ''' <summary>Runs the steps of a test on the game, then closes its window.</summary>
    Sub Play(Game As Form1, Steps As Action(Of Form1))
        Try
            Steps(Game)
        Finally
            Game.Close()
        End Try
    End Sub

    Private Sub Raise(Target As Object, OnEvent As String, Args As EventArgs)
        Dim Method As MethodInfo = Nothing
        Dim Type As Type = Target.GetType()
        While Method Is Nothing
            Method = Type.GetMethod(OnEvent, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {Args.GetType()}, Nothing)
            Type = Type.BaseType
        End While
        Method.Invoke(Target, {Args})
    End Sub

    Sub Tick(Game As Form1, Optional Count As Integer = 1)
        For i As Integer = 1 To Count
            Raise(Game.Timer1, "OnTick", EventArgs.Empty)
        Next
    End Sub

    Sub KeyDown(Game As Form1, Key As Keys)
        Raise(Game, "OnKeyDown", New KeyEventArgs(Key))
    End Sub

    Sub KeyUp(Game As Form1, Key As Keys)
        Raise(Game, "OnKeyUp", New KeyEventArgs(Key))
    End Sub

    Sub MouseMove(Game As Form1, X As Integer, Y As Integer)
        Raise(Game, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, X, Y, 0))
    End Sub

    Sub Click(Game As Form1)
        Raise(Game, "OnClick", EventArgs.Empty)
    End Sub
End Module
