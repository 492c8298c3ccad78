' Stand-in for the Visual Basic Power Packs, which no package registry here serves: only the
' shapes and members that Form1.Designer.vb uses. ShapeContainer is a control that paints its
' lines and ovals.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
        Public Property BorderColor As Color = Color.Black
        Public Property BorderWidth As Integer = 1

        Friend MustOverride Sub Disegna(ByVal g As Graphics, ByVal penna As Pen)
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Disegna(ByVal g As Graphics, ByVal penna As Pen)
            g.DrawLine(penna, X1, Y1, X2, Y2)
        End Sub
    End Class

    Public Class OvalShape
        Inherits Shape
        Public Property Location As Point
        Public Property Size As Size

        Friend Overrides Sub Disegna(ByVal g As Graphics, ByVal penna As Pen)
            g.DrawEllipse(penna, New Rectangle(Location, Size))
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits Control

        ''' <summary>
        ''' A plain list here: adding a shape neither sets its parent nor repaints the container,
        ''' unlike the Power Packs ShapeCollection, whose Add sets the shape's Parent.
        ''' </summary>
        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each forma As Shape In Shapes
                Using penna As New Pen(forma.BorderColor, forma.BorderWidth)
                    forma.Disegna(e.Graphics, penna)
                End Using
            Next
        End Sub
    End Class

End Namespace
