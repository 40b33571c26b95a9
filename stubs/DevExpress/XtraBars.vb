' Stand-in for DevExpress.XtraBars: a navigation frame that shows one page at a time.
Imports System.ComponentModel

Namespace DevExpress.XtraBars
    Public Class FormAssistant
        Inherits Component

        Public Property ParentForm As Form
    End Class
End Namespace

Namespace DevExpress.XtraBars.Navigation
    Public Class NavigationPage
        Inherits Panel

        Public Property Caption As String = ""
    End Class

    Public Class NavigationFrame
        Inherits Panel
        Implements ISupportInitialize

        Private _selected As NavigationPage

        Public ReadOnly Property Pages As New List(Of NavigationPage)

        ''' <summary>The page shown; the others are hidden.</summary>
        Public Property SelectedPage As NavigationPage
            Get
                Return _selected
            End Get
            Set(value As NavigationPage)
                ' Switching pages is instant here, with no transition animation, which a
                ' DevExpress NavigationFrame can play.
                _selected = value
                For Each page In Pages
                    If Not Controls.Contains(page) Then Controls.Add(page)
                    page.Dock = DockStyle.Fill
                    page.Visible = page Is value
                Next
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
