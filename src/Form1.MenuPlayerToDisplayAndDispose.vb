' Turns menu clicks into form-level settings that other parts of Form1 read, and pauses or resumes
' Timer1. The JikiSuu click handlers act as one radio-style group. Each one sets m_Jiki_Suu to its
' own count, but only when the clicked item reads as checked, and then unchecks every other count
' item. The mouse on/off pair works the same way for m_Mouse_On. The score, JikiSuu gauge and
' circle-line gauge items each copy their checked state into a flag as 1 or 0. Dispose releases
' the components container before the base form is disposed.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds components owned by the form. Dispose frees them only when it is called with disposing
    ''' set to True.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind these items' Click events. Without it those
    ''' handlers would not compile.
    ''' </summary>
    Friend WithEvents ScoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuuGageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CircleLineGageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This item's checked state decides whether Timer1 runs (see StopToolStripMenuItem_Click).
    ''' </summary>
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Count item 4. If it reads as checked when the click is handled, m_Jiki_Suu becomes 4. If it
    ''' reads as unchecked, m_Jiki_Suu keeps its previous value, but the other items are cleared
    ''' anyway. For example, clicking 4 while 10 is checked leaves only 4 checked and m_Jiki_Suu =
    ''' 4.
    ''' </summary>
    Private Sub JikiSuu4ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu4ToolStripMenuItem.Click
        If (JikiSuu4ToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu = 4
        End If
        ' The clearing list names every count item except the clicked one, so the clicked item's
        ' own check mark is left alone. Any count item added to the menu must be added to this
        ' list in every handler here, or two items could show as checked at once.
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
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
    ''' Same pattern for 5. The clearing list omits only the 5 item.
    ''' </summary>
    Private Sub JikiSuu5ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu5ToolStripMenuItem.Click
        If (JikiSuu5ToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu = 5
        End If
        ' Clearing the siblings runs whether or not the 5 item ended up checked.
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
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
    ''' Same pattern for 6. m_Jiki_Suu is set to 6 only when this item reads as checked.
    ''' </summary>
    Private Sub JikiSuu6ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu6ToolStripMenuItem.Click
        If (JikiSuu6ToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu = 6
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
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
    ''' Same pattern for 7. All other count items are unchecked afterwards.
    ''' </summary>
    Private Sub JikiSuu7ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu7ToolStripMenuItem.Click
        If (JikiSuu7ToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu = 7
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Same pattern for 8. The clearing list omits only the 8 item.
    ''' </summary>
    Private Sub JikiSuu8ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu8ToolStripMenuItem.Click
        If (JikiSuu8ToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu = 8
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Same pattern for 9. m_Jiki_Suu is left unchanged if the item reads as unchecked.
    ''' </summary>
    Private Sub JikiSuu9ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu9ToolStripMenuItem.Click
        If (JikiSuu9ToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu = 9
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Same pattern for 10. After this, the count items jump from 10 to 50.
    ''' </summary>
    Private Sub JikiSuu10ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu10ToolStripMenuItem.Click
        If (JikiSuu10ToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu = 10
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu50ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Same pattern for 50. The value assigned is the literal in this handler, so its label and
    ''' this number must be changed together.
    ''' </summary>
    Private Sub JikiSuu50ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu50ToolStripMenuItem.Click
        If (JikiSuu50ToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu = 50
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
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
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Same pattern for 100. All 14 other count items are unchecked afterwards.
    ''' </summary>
    Private Sub JikiSuu100ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu100ToolStripMenuItem.Click
        If (JikiSuu100ToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu = 100
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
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
        JikiSuu500ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Same pattern for 500. The clearing list omits only the 500 item.
    ''' </summary>
    Private Sub JikiSuu500ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu500ToolStripMenuItem.Click
        If (JikiSuu500ToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu = 500
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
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
        JikiSuu1000ToolStripMenuItem.Checked = False

    End Sub

    ''' <summary>
    ''' Same pattern for 1000, the largest count offered here. The clearing list runs from 0 to 500.
    ''' </summary>
    Private Sub JikiSuu1000ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu1000ToolStripMenuItem.Click
        If (JikiSuu1000ToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu = 1000
        End If
        JikiSuu0ToolStripMenuItem.Checked = False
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

    End Sub

    ''' <summary>
    ''' Runs on every click, with no check of whether Version1 is already showing.
    ''' </summary>
    Private Sub VersionNoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VersionNoToolStripMenuItem.Click
        Version1.Show()
    End Sub

    ''' <summary>
    ''' The on/off pair is mutually exclusive. Clicking On sets m_Mouse_On to 1 if On reads as
    ''' checked, then unchecks Off.
    ''' </summary>
    Private Sub MousePlayOnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MousePlayOnToolStripMenuItem.Click
        If (MousePlayOnToolStripMenuItem.Checked = True) Then
            m_Mouse_On = 1
        End If
        ' Unchecking the partner item keeps the pair from both showing as checked.
        MousePlayOffToolStripMenuItem.Checked = False
    End Sub
    ''' <summary>
    ''' Mirror of the On handler. It sets m_Mouse_On to 0 if Off reads as checked, then unchecks On.
    ''' If Off reads as unchecked, m_Mouse_On keeps its previous value.
    ''' </summary>
    Private Sub MousePlayOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MousePlayOffToolStripMenuItem.Click
        If (MousePlayOffToolStripMenuItem.Checked = True) Then
            m_Mouse_On = 0
        End If
        MousePlayOnToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' The two Ifs cover both checked states, so m_Score_On always ends as 1 when checked and 0
    ''' when unchecked. Unlike the grouped items, this toggle depends on no other item.
    ''' </summary>
    Private Sub ScoreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScoreToolStripMenuItem.Click
        If (ScoreToolStripMenuItem.Checked = True) Then
            m_Score_On = 1
        End If
        If (ScoreToolStripMenuItem.Checked = False) Then
            m_Score_On = 0
        End If
    End Sub
    ''' <summary>
    ''' Same two-way mapping for m_Jiki_Suu_Gage_On: checked gives 1, unchecked gives 0.
    ''' </summary>
    Private Sub JikiSuuGageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuuGageToolStripMenuItem.Click
        If (JikiSuuGageToolStripMenuItem.Checked = True) Then
            m_Jiki_Suu_Gage_On = 1
        End If
        If (JikiSuuGageToolStripMenuItem.Checked = False) Then
            m_Jiki_Suu_Gage_On = 0
        End If
    End Sub
    ''' <summary>
    ''' Same two-way mapping for m_Gage_On. Changing one gauge flag does not affect the other.
    ''' </summary>
    Private Sub CircleLineGageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CircleLineGageToolStripMenuItem.Click
        If (CircleLineGageToolStripMenuItem.Checked = True) Then
            m_Gage_On = 1
        End If
        If (CircleLineGageToolStripMenuItem.Checked = False) Then
            m_Gage_On = 0
        End If
    End Sub

    ''' <summary>
    ''' The checked state acts as a pause switch. Disabling Timer1 stops its Tick events, so
    ''' whatever Timer1 drives halts until the item is unchecked again.
    ''' </summary>
    Private Sub StopToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StopToolStripMenuItem.Click
        If (StopToolStripMenuItem.Checked = True) Then
            Timer1.Enabled = False
        End If
        ' Unchecking re-enables Timer1. Enabled = True restarts the timer's interval count rather
        ' than resuming it part-way through.
        If (StopToolStripMenuItem.Checked = False) Then
            Timer1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Attribute that makes the debugger step over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if disposing the components throws. The base form
        ' is therefore always released once this method is entered.
        Try
            ' The container is disposed only on an explicit Dispose call, when disposing is True,
            ' and only if it was ever created. When disposing is False, only the base class's own
            ' cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passes the same disposing flag on, so the base Form applies the same explicit-or-not
            ' distinction to its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
