' Stand-in for DevExpress.XtraEditors: each editor is the Windows Forms control it resembles.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors
    Public Class XtraForm
        Inherits Form

        ''' <summary>Held only: the stand-in keeps the designer's pixel layout, as Mono's fonts differ.</summary>
        Public Shadows Property AutoScaleMode As AutoScaleMode
    End Class

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            Appearance = New AppearanceObject(Me)
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public Shadows ReadOnly Property Appearance As AppearanceObject
        ''' <summary>
        ''' StyleController is only held by the editors of this stub, while in DevExpress a style
        ''' controller assigned here supplies the editor's appearance.
        ''' </summary>
        Public Property StyleController As Object
    End Class

    Public Class LabelControl
        Inherits Label

        Public Sub New()
            Appearance = New AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public Property StyleController As Object

        ''' <summary>Any mode but None keeps the width and grows the height to the wrapped text.</summary>
        Public Property AutoSizeMode As LabelAutoSizeMode

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            FitHeight()
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            FitHeight()
        End Sub

        Private Sub FitHeight()
            If AutoSizeMode = LabelAutoSizeMode.None OrElse Width <= 0 Then Return
            Dim needed = TextRenderer.MeasureText(Text, Font, New Size(Width, Integer.MaxValue), TextFormatFlags.WordBreak).Height
            ' Horizontal mode still only grows the height here, while DevExpress widens a label in
            ' that mode to fit its text on one line.
            If needed > Height Then Height = needed
        End Sub
    End Class

    Namespace Repository
        ''' <summary>The Properties object of an editor: read-only flag and appearance.</summary>
        Public Class RepositoryItem
            Implements ISupportInitialize

            Private ReadOnly _owner As Control

            Public Sub New(owner As Control)
                _owner = owner
                Appearance = New AppearanceObject(owner)
            End Sub

            Public ReadOnly Property Appearance As AppearanceObject

            Public Property [ReadOnly] As Boolean
                Get
                    Return TypeOf _owner Is TextBoxBase AndAlso DirectCast(_owner, TextBoxBase).ReadOnly
                End Get
                Set(value As Boolean)
                    ' A ReadOnly set on a check box, picture or progress bar editor is dropped and
                    ' reads back False in this stub, whereas DevExpress keeps the flag for every
                    ' editor.
                    If TypeOf _owner Is TextBoxBase Then DirectCast(_owner, TextBoxBase).ReadOnly = value
                End Set
            End Property

            Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            End Sub

            Public Sub EndInit() Implements ISupportInitialize.EndInit
            End Sub
        End Class
    End Namespace

    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Public Sub New()
            Appearance = New AppearanceObject(Me)
            IntegralHeight = False
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public Property StyleController As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ProgressBarControl
        Inherits ProgressBar

        Public Sub New()
            Properties = New Repository.RepositoryItem(Me)
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItem
        Public Property StyleController As Object

        ''' <summary>The position, kept within Minimum and Maximum.</summary>
        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Value = Math.Max(Minimum, Math.Min(Maximum, CInt(If(v, 0))))
            End Set
        End Property
    End Class

    Public Class TextEdit
        Inherits TextBox

        Public Sub New()
            Properties = New Repository.RepositoryItem(Me)
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItem
        Public Property StyleController As Object

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(v As Object)
                Text = If(v Is Nothing, "", v.ToString())
            End Set
        End Property
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Vertical
        End Sub
    End Class

    Public Class ButtonEdit
        Inherits TextEdit
    End Class

    Public Class ComboBoxEdit
        Inherits TextEdit
    End Class

    Public Class CheckEdit
        Inherits CheckBox

        Public Sub New()
            Properties = New Repository.RepositoryItem(Me)
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItem
        Public Property StyleController As Object
    End Class

    Public Class PictureEdit
        Inherits PictureBox

        Public Sub New()
            Properties = New Repository.RepositoryItem(Me)
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItem
        Public Property StyleController As Object
    End Class
End Namespace
