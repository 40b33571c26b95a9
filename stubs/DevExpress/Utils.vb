' Stand-in for DevExpress.Utils and DevExpress.LookAndFeel: value holders over Windows Forms.
Imports System.ComponentModel

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum Locations
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    ''' <summary>Holds appearance values; a font given here goes to the owning control.</summary>
    Public Class AppearanceObject
        Private ReadOnly _owner As Control
        Private _font As Font

        Public Sub New()
        End Sub

        Public Sub New(owner As Control)
            _owner = owner
        End Sub

        Public Property Font As Font
            Get
                Return If(_font, _owner?.Font)
            End Get
            Set(value As Font)
                _font = value
                If _owner IsNot Nothing AndAlso value IsNot Nothing Then _owner.Font = value
            End Set
        End Property

        ''' <summary>
        ''' ForeColor, FontSizeDelta and FontStyleDelta are only held in this stub and never reach
        ''' the owning control, whereas DevExpress draws the control with them.
        ''' </summary>
        Public Property ForeColor As Color
        Public Property FontSizeDelta As Integer
        Public Property FontStyleDelta As FontStyle
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Public Property Image As Image
        Public ReadOnly Property Options As New AppearanceOptions
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class
End Namespace
