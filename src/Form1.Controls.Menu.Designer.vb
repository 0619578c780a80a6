Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ShotNo4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotNo5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotNo6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShotNo7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer15ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer25ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer35ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer40ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer45ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer50ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer60ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer70ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer80ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer90ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu6ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu7ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu8ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu9ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu50ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu500ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JikiSuu1000ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionNoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MouseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MousePlayOnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MousePlayOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisplayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
