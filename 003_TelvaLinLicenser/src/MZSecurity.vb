''' <summary>The trial alerts' access to this machine's identity and the licence checks.</summary>
Public Class MZSecurity
End Class
