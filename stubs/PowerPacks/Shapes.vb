' Stand-in for the outside Visual Basic Power Packs shapes (Microsoft.VisualBasic.PowerPacks
' ShapeContainer and LineShape), whose library is not to be had here. A ShapeContainer is a control
' that paints the shapes in its Shapes list; a LineShape draws a line from (X1, Y1) to (X2, Y2).
Imports System.Collections.Generic
Imports System.Drawing

Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String = ""
        Public Property BorderColor As Color = SystemColors.WindowText

        Friend MustOverride Sub Draw(ByVal G As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape

        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Draw(ByVal G As Graphics)
            Using P As New Pen(BorderColor)
                G.DrawLine(P, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits System.Windows.Forms.Control

        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            For Each S As Shape In Shapes
                S.Draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
