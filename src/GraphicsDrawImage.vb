Imports System.Runtime.CompilerServices

''' <summary>
''' Lets DrawImage take Double coordinates, as the enemy drawing code computes them, and draws at
''' those coordinates through the Single overload.
''' </summary>
Module GraphicsDrawImage
    <Extension()>
    Public Sub DrawImage(ByVal Gr As Graphics, ByVal Img As Image, ByVal X As Double, ByVal Y As Double, ByVal Width As Double, ByVal Height As Double)
        Gr.DrawImage(Img, CSng(X), CSng(Y), CSng(Width), CSng(Height))
    End Sub
End Module
