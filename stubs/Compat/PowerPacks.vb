' Stand-in for the Visual Basic PowerPacks line shapes, which are not to be had here: only the
' members that FrmMain's designer code sets and its code changes. A ShapeContainer is a control
' that draws its LineShapes and redraws when one of them changes.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Private mName As String
        Friend Container As ShapeContainer

        Public Property Name As String
            Get
                Return mName
            End Get
            Set(value As String)
                mName = value
            End Set
        End Property

        Protected Sub Changed()
            If Container IsNot Nothing Then Container.Invalidate()
        End Sub

        Friend MustOverride Sub Draw(g As Graphics)
        Friend MustOverride Sub Scale(factor As SizeF)
    End Class

    ''' <summary>
    ''' Lines here take no mouse input and have no events, Visible or Enabled, unlike the PowerPacks
    ''' LineShape, which has all of these.
    ''' </summary>
    Public Class LineShape
        Inherits Shape
        Private mX1, mY1, mX2, mY2 As Integer
        Private mColor As Color = SystemColors.WindowText
        Private mWidth As Integer = 1
        Private mStyle As DashStyle = DashStyle.Solid

        Public Property X1 As Integer
            Get
                Return mX1
            End Get
            Set(value As Integer)
                mX1 = value : Changed()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return mY1
            End Get
            Set(value As Integer)
                mY1 = value : Changed()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return mX2
            End Get
            Set(value As Integer)
                mX2 = value : Changed()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return mY2
            End Get
            Set(value As Integer)
                mY2 = value : Changed()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return mColor
            End Get
            Set(value As Color)
                mColor = value : Changed()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return mWidth
            End Get
            Set(value As Integer)
                mWidth = value : Changed()
            End Set
        End Property

        Public Property BorderStyle As DashStyle
            Get
                Return mStyle
            End Get
            Set(value As DashStyle)
                mStyle = value : Changed()
            End Set
        End Property

        Friend Overrides Sub Draw(g As Graphics)
            Using p As New Pen(mColor, mWidth)
                p.DashStyle = mStyle
                g.DrawLine(p, mX1, mY1, mX2, mY2)
            End Using
        End Sub

        Friend Overrides Sub Scale(factor As SizeF)
            mX1 = CInt(mX1 * factor.Width) : mX2 = CInt(mX2 * factor.Width)
            mY1 = CInt(mY1 * factor.Height) : mY2 = CInt(mY2 * factor.Height)
            Changed()
        End Sub
    End Class

    ''' <summary>
    ''' Only AddRange exists here, unlike the PowerPacks ShapeCollection, which also offers Add,
    ''' Remove, Clear and indexing; so a shape added here is never taken out of its container.
    ''' </summary>
    Public Class ShapeCollection
        Private ReadOnly mOwner As ShapeContainer
        Friend ReadOnly Items As New List(Of Shape)

        Friend Sub New(owner As ShapeContainer)
            mOwner = owner
        End Sub

        Public Sub AddRange(shapes() As Shape)
            For Each s As Shape In shapes
                s.Container = mOwner
                Items.Add(s)
            Next
            mOwner.Invalidate()
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits Control
        Private ReadOnly mShapes As ShapeCollection

        Public Sub New()
            mShapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return mShapes
            End Get
        End Property

        ' The form's automatic scaling moves and sizes the container; its lines follow.
        Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each s As Shape In mShapes.Items
                s.Scale(factor)
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            For Each s As Shape In mShapes.Items
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
