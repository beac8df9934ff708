' Stand-in for the Visual Basic Power Packs shapes (Microsoft.VisualBasic.PowerPacks), which no
' package registry here serves. Only what frmBarCode uses: a ShapeContainer control holding
' RectangleShapes, each drawn as a border on its container where it stands.

Namespace Global.Microsoft.VisualBasic.PowerPacks

    ''' <summary>A control on which shapes are drawn; it stands in its parent like any control.</summary>
    Public Class ShapeContainer
        Inherits UserControl

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.Transparent
            Shapes = New ShapeCollection(Me)
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes
                If s.Visible Then s.Draw(e.Graphics)
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Implements IEnumerable(Of Shape)

        Private ReadOnly mOwner As ShapeContainer
        Private ReadOnly mItems As New List(Of Shape)

        Friend Sub New(owner As ShapeContainer)
            mOwner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Public Sub Add(value As Shape)
            If value.Parent IsNot Nothing AndAlso value.Parent IsNot mOwner Then value.Parent.Shapes.Remove(value)
            If Not mItems.Contains(value) Then mItems.Add(value)
            value.SetParent(mOwner)
            mOwner.Invalidate()
        End Sub

        Public Sub AddRange(shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Public Sub Remove(value As Shape)
            If mItems.Remove(value) Then
                value.SetParent(Nothing)
                mOwner.Invalidate()
            End If
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Shape) Implements IEnumerable(Of Shape).GetEnumerator
            Return mItems.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mItems.GetEnumerator()
        End Function
    End Class

    ''' <summary>Base of the shapes: name, tag, visibility, border, and the container it is on.</summary>
    Public MustInherit Class Shape
        Inherits System.ComponentModel.Component

        Private mVisible As Boolean = True
        Private mBorderColor As Color = SystemColors.WindowText
        Private mBorderWidth As Integer = 1
        Private mParent As ShapeContainer

        Public Property Name As String = ""
        Public Property Tag As Object

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Changed()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return mBorderColor
            End Get
            Set(value As Color)
                mBorderColor = value
                Changed()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return mBorderWidth
            End Get
            Set(value As Integer)
                mBorderWidth = value
                Changed()
            End Set
        End Property

        Public Property Parent As ShapeContainer
            Get
                Return mParent
            End Get
            Set(value As ShapeContainer)
                If value Is mParent Then Return
                If mParent IsNot Nothing Then mParent.Shapes.Remove(Me)
                If value IsNot Nothing Then value.Shapes.Add(Me)
            End Set
        End Property

        Friend Sub SetParent(value As ShapeContainer)
            mParent = value
        End Sub

        ''' <summary>Repaints the container after a change.</summary>
        Protected Sub Changed()
            If mParent IsNot Nothing Then mParent.Invalidate()
        End Sub

        Friend MustOverride Sub Draw(g As Graphics)
    End Class

    ''' <summary>A rectangle outline at Location with Size, drawn on its container.</summary>
    Public Class RectangleShape
        Inherits Shape

        Private mBounds As New Rectangle(0, 0, 75, 50)

        Public Property Location As Point
            Get
                Return mBounds.Location
            End Get
            Set(value As Point)
                mBounds.Location = value
                Changed()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return mBounds.Size
            End Get
            Set(value As Size)
                mBounds.Size = value
                Changed()
            End Set
        End Property

        Public Property Left As Integer
            Get
                Return mBounds.X
            End Get
            Set(value As Integer)
                mBounds.X = value
                Changed()
            End Set
        End Property

        Public Property Top As Integer
            Get
                Return mBounds.Y
            End Get
            Set(value As Integer)
                mBounds.Y = value
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mBounds.Width
            End Get
            Set(value As Integer)
                mBounds.Width = value
                Changed()
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return mBounds.Height
            End Get
            Set(value As Integer)
                mBounds.Height = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' Draws only the outline. Unlike the Power Packs RectangleShape, this stub has no fill,
        ''' back style or rounded corners and raises no mouse events of its own, so clicks on a
        ''' shape reach the ShapeContainer instead.
        ''' </summary>
        Friend Overrides Sub Draw(g As Graphics)
            If BorderWidth <= 0 Then Return
            Using p As New Pen(BorderColor, BorderWidth)
                p.Alignment = Drawing2D.PenAlignment.Inset
                g.DrawRectangle(p, mBounds)
            End Using
        End Sub
    End Class

End Namespace
