' Stand-in for the parts of Microsoft.VisualBasic.PowerPacks that Form1 uses, which no package
' registry serves: a container control that draws filled rectangles, written from Form1's calls.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum FillStyle
        Solid
    End Enum

    Public MustInherit Class Shape
        Public Property Name As String
        Friend Parent As ShapeContainer

        Friend MustOverride Sub Draw(ByVal g As Graphics)

        Protected Sub Changed()
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape

        Private mFillColor As Color = Color.Transparent
        Public Property Location As Point
        Public Property Size As Size
        Public Property BackColor As Color
        Public Property BorderColor As Color = Color.Black
        Public Property FillGradientColor As Color
        Public Property FillStyle As FillStyle

        Public Property FillColor As Color
            Get
                Return mFillColor
            End Get
            Set(ByVal value As Color)
                mFillColor = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' This stub always fills the rectangle with FillColor and ignores FillStyle, BackColor and
        ''' FillGradientColor, whereas in PowerPacks the fill is drawn according to FillStyle and
        ''' FillGradientColor is used for gradient styles.
        ''' </summary>
        Friend Overrides Sub Draw(ByVal g As Graphics)
            Dim r As New Rectangle(Location, Size)
            Using b As New SolidBrush(FillColor)
                g.FillRectangle(b, r)
            End Using
            Using p As New Pen(BorderColor)
                g.DrawRectangle(p, r)
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Private ReadOnly owner As ShapeContainer
        Private ReadOnly items As New List(Of Shape)

        Friend Sub New(ByVal owner As ShapeContainer)
            Me.owner = owner
        End Sub

        Public Sub AddRange(ByVal shapes As Shape())
            For Each s As Shape In shapes
                s.Parent = owner
                items.Add(s)
            Next
            owner.Invalidate()
        End Sub

        Friend ReadOnly Property All As List(Of Shape)
            Get
                Return items
            End Get
        End Property
    End Class

    Public Class ShapeContainer
        Inherits UserControl

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            DoubleBuffered = True
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes.All
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
