' Stand-in for Microsoft.VisualBasic.PowerPacks (ShapeContainer, Shape, LineShape), which no registry
' here serves. Only the members the form calls: the container is a control that draws its visible
' lines on the form, each BorderWidth wide, and Show and Hide make a line appear and go.
Namespace Microsoft.VisualBasic.PowerPacks

    Public Class ShapeContainer
        Inherits UserControl

        Public ReadOnly Property Shapes As New ShapeCollection(Me)

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each line As LineShape In Shapes.Items
                If line.Visible Then
                    Using pen As New Pen(ForeColor, line.BorderWidth)
                        e.Graphics.DrawLine(pen, line.X1, line.Y1, line.X2, line.Y2)
                    End Using
                End If
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Friend ReadOnly Items As New List(Of Shape)
        Private ReadOnly owner As ShapeContainer

        Public Sub New(ByVal owner As ShapeContainer)
            Me.owner = owner
        End Sub

        Public Sub AddRange(ByVal shapes() As Shape)
            For Each shape As Shape In shapes
                shape.Parent = owner
                Items.Add(shape)
            Next
            owner.Invalidate()
        End Sub
    End Class

    Public MustInherit Class Shape
        Friend Parent As ShapeContainer
        Public Property Name As String
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True

        Public Sub Show()
            Visible = True
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Sub

        Public Sub Hide()
            Visible = False
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Sub
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property X2 As Integer
        Public Property Y1 As Integer
        Public Property Y2 As Integer
        Public Property BorderWidth As Integer = 1
    End Class

End Namespace
