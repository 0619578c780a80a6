''' <summary>
''' The About box: shows the program's name and version (About > Version No).
''' </summary>
Public Class Version1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Dim LabelVersion As New Label()
        LabelVersion.AutoSize = True
        LabelVersion.Location = New Point(20, 20)
        LabelVersion.Text = My.Application.Info.ProductName & " Version " & My.Application.Info.Version.ToString()
        Controls.Add(LabelVersion)
        Text = "Version"
        ClientSize = New Size(300, 60)
    End Sub
End Class
