Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up the resources of My Project\Resources.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("TelvaLin.Message.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>The dialog's icon when Message has no ParentForm.</summary>
        Friend ReadOnly Property Icon() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Icon"), Global.System.Drawing.Icon)
            End Get
        End Property

        '''<summary>The left-to-right layout of frmMessage.</summary>
        Friend ReadOnly Property LTR() As Byte()
            Get
                Return CType(ResourceManager.GetObject("LTR"), Byte())
            End Get
        End Property

        '''<summary>The right-to-left layout of frmMessage, the mirror of LTR.</summary>
        Friend ReadOnly Property RTL() As Byte()
            Get
                Return CType(ResourceManager.GetObject("RTL"), Byte())
            End Get
        End Property
    End Module
End Namespace
