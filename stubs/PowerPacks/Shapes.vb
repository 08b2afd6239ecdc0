' Stand-in for Microsoft.VisualBasic.PowerPacks (not served by any registry here): the shapes that
' the program draws, a ShapeContainer that holds and paints them, and an OvalShape, with only the
' members that the program calls.
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum FillStyle
        Transparent
        Solid
    End Enum

    ''' <summary>
    ''' A control that paints the shapes it holds.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each item As Shape In Shapes
                item.Paint(e.Graphics)
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits Collection(Of Shape)

        Private ReadOnly owner As ShapeContainer

        Public Sub New(ByVal owner As ShapeContainer)
            Me.owner = owner
        End Sub

        Public Sub AddRange(ByVal shapes As Shape())
            For Each item As Shape In shapes
                item.Parent = owner
                Add(item)
            Next
            owner.Invalidate()
        End Sub
    End Class

    Public MustInherit Class Shape
        Public Property Name As String
        Public Property Parent As ShapeContainer

        Friend MustOverride Sub Paint(ByVal g As Graphics)

        ''' <summary>
        ''' Asks the container to paint again, so a changed shape is seen at once.
        ''' </summary>
        Protected Sub Repaint()
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' An ellipse at Location with Size, filled with FillColor when FillStyle is Solid.
    ''' </summary>
    Public Class OvalShape
        Inherits Shape

        Private fill As Color = Color.Transparent

        Public Property BackColor As Color = Color.Transparent
        Public Property FillGradientColor As Color
        Public Property FillStyle As FillStyle = FillStyle.Transparent
        Public Property Location As Point
        Public Property Size As Size = New Size(75, 23)

        Public Property FillColor As Color
            Get
                Return fill
            End Get
            Set(ByVal value As Color)
                fill = value
                Repaint()
            End Set
        End Property

        Friend Overrides Sub Paint(ByVal g As Graphics)
            Dim bounds As New Rectangle(Location, Size)
            Using back As New SolidBrush(BackColor)
                g.FillEllipse(back, bounds)
            End Using
            If FillStyle = FillStyle.Solid Then
                Using brush As New SolidBrush(FillColor)
                    g.FillEllipse(brush, bounds)
                End Using
            End If
            g.DrawEllipse(Pens.Black, bounds)
        End Sub
    End Class

End Namespace
