' Stand-in for DevExpress.XtraLayout: a LayoutControl that places each item's control at the
' item's location and size, hides the controls of items that are never visible, and restores
' item bounds from a plain text layout (one "Name X Y Width Height" line an item).
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout.Utils
    Public Enum LayoutVisibility
        Always
        Never
        OnlyInCustomization
        OnlyInRuntime
    End Enum
End Namespace

Namespace DevExpress.XtraLayout
    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum

    Public Class LayoutAppearances
        Public ReadOnly Property DisabledLayoutGroupCaption As New AppearanceObject
        Public ReadOnly Property DisabledLayoutItem As New AppearanceObject
    End Class

    Public Class OptionsPrintBase
        Public ReadOnly Property AppearanceGroupCaption As New AppearanceObject
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    Public Class OptionsView
        Public Property RightToLeftMirroringApplied As Boolean
    End Class

    Public MustInherit Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Private _visibility As Utils.LayoutVisibility
        Friend Owner As LayoutControl

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property TextVisible As Boolean = True
        Public Property TextSize As Size
        Public Property TextLocation As Locations
        Public Property Location As Point
        Public Property Size As Size
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property AllowHotTrack As Boolean = True

        Public Property Visibility As Utils.LayoutVisibility
            Get
                Return _visibility
            End Get
            Set(value As Utils.LayoutVisibility)
                _visibility = value
                Owner?.ApplyLayout()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Public Property Control As Control
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class SimpleSeparator
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public Property GroupBordersVisible As Boolean = True
        Public ReadOnly Property Items As New List(Of BaseLayoutItem)

        ''' <summary>The group's items and, within nested groups, theirs.</summary>
        Public Iterator Function AllItems() As IEnumerable(Of BaseLayoutItem)
            For Each item In Items
                Yield item
                If TypeOf item Is LayoutControlGroup Then
                    For Each inner In DirectCast(item, LayoutControlGroup).AllItems()
                        Yield inner
                    Next
                End If
            Next
        End Function
    End Class

    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        ' The root group's margin plus an item's own padding, between an item and its control.
        Private Const Inset As Integer = 12
        Private _root As LayoutControlGroup

        Public ReadOnly Property Appearance As New LayoutAppearances
        Public ReadOnly Property OptionsPrint As New OptionsPrintBase
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm
        Public ReadOnly Property OptionsView As New OptionsView

        Public Property Root As LayoutControlGroup
            Get
                Return _root
            End Get
            Set(value As LayoutControlGroup)
                _root = value
                ApplyLayout()
            End Set
        End Property

        Private Function Items() As IEnumerable(Of BaseLayoutItem)
            If _root Is Nothing Then Return New BaseLayoutItem() {}
            Return _root.AllItems()
        End Function

        ''' <summary>Puts each item's control at the item's bounds, less its caption.</summary>
        Public Sub ApplyLayout()
            For Each item In Items()
                item.Owner = Me
                Dim lci = TryCast(item, LayoutControlItem)
                If lci Is Nothing OrElse lci.Control Is Nothing Then Continue For
                Dim bounds As New Rectangle(lci.Location.X + Inset, lci.Location.Y + Inset, lci.Size.Width - 4, lci.Size.Height - 4)
                If lci.TextVisible AndAlso lci.Text <> "" Then
                    If lci.TextLocation = Locations.Top Then
                        bounds.Y += lci.TextSize.Height + 3
                        bounds.Height -= lci.TextSize.Height + 3
                    Else
                        ' Right and Bottom captions also take room on the left here, whereas
                        ' DevExpress places the caption on the side that TextLocation names.
                        bounds.X += lci.TextSize.Width + 5
                        bounds.Width -= lci.TextSize.Width + 5
                    End If
                End If
                lci.Control.Bounds = bounds
                ' Only Never hides the control here, so an OnlyInCustomization item's control
                ' stays shown at run time, unlike DevExpress, which shows such items only while
                ' the layout is being customized.
                lci.Control.Visible = lci.Visibility <> Utils.LayoutVisibility.Never
            Next
            Invalidate()
        End Sub

        ''' <summary>Reads "Name X Y Width Height" lines and applies them to the named items.</summary>
        Public Sub RestoreLayoutFromStream(stream As Stream)
            Dim byName = Items().Where(Function(i) i.Name <> "").ToDictionary(Function(i) i.Name)
            Using reader As New StreamReader(stream)
                Do
                    Dim line = reader.ReadLine()
                    If line Is Nothing Then Exit Do
                    Dim parts = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                    ' Only space-separated five-field lines are understood here, whereas
                    ' DevExpress RestoreLayoutFromStream reads the XML layout that its
                    ' SaveLayoutToStream writes, which this stub does not parse.
                    If parts.Length <> 5 OrElse Not byName.ContainsKey(parts(0)) Then Continue Do
                    byName(parts(0)).Location = New Point(CInt(parts(1)), CInt(parts(2)))
                    byName(parts(0)).Size = New Size(CInt(parts(3)), CInt(parts(4)))
                Loop
            End Using
            ApplyLayout()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each lci In Items().OfType(Of LayoutControlItem)()
                If lci.TextVisible AndAlso lci.Text <> "" AndAlso lci.Visibility <> Utils.LayoutVisibility.Never Then
                    TextRenderer.DrawText(e.Graphics, lci.Text, Font, New Point(lci.Location.X + Inset, lci.Location.Y + Inset), ForeColor)
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyLayout()
        End Sub
    End Class
End Namespace
