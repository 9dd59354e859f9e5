' Plain stand-in for Microsoft.VisualBasic.PowerPacks (not to be had here): only the members the
' results window's designer uses. The container lies behind its panel's controls and paints the
' visible lines of its shapes.

Public MustInherit Class Shape
    Private _visible As Boolean = True
    Public Property Name As String
    Public Property Parent As ShapeContainer

    Public Property Visible As Boolean
        Get
            Return _visible
        End Get
        Set(value As Boolean)
            _visible = value
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Set
    End Property

    Friend MustOverride Sub Paint(g As Graphics)
End Class

Public Class LineShape
    Inherits Shape
    Public Property X1 As Integer
    Public Property Y1 As Integer
    Public Property X2 As Integer
    Public Property Y2 As Integer

    Friend Overrides Sub Paint(g As Graphics)
        ' Always draws with a fixed one-pixel black pen. The PowerPacks LineShape instead draws
        ' with its own BorderColor, BorderWidth and BorderStyle, which this stub does not have.
        g.DrawLine(Pens.Black, X1, Y1, X2, Y2)
    End Sub
End Class

Public Class ShapeCollection
    Private ReadOnly _owner As ShapeContainer
    Friend ReadOnly Items As New List(Of Shape)

    Friend Sub New(owner As ShapeContainer)
        _owner = owner
    End Sub

    Public Sub AddRange(shapes As Shape())
        For Each s As Shape In shapes
            s.Parent = _owner
            Items.Add(s)
        Next
        _owner.Invalidate()
    End Sub
End Class

Public Class ShapeContainer
    Inherits UserControl
    Public ReadOnly Property Shapes As ShapeCollection

    Public Sub New()
        Shapes = New ShapeCollection(Me)
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        BackColor = Color.Transparent
    End Sub

    Protected Overrides Sub OnParentChanged(e As EventArgs)
        MyBase.OnParentChanged(e)
        SendToBack()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        For Each s As Shape In Shapes.Items
            If s.Visible Then s.Paint(e.Graphics)
        Next
    End Sub
End Class
