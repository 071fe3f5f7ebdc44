Namespace Cylaza.Mediware.CAS.Domain
    ' The settings of the larger program; this page makes one and calls nothing on it.
    Public Class SettingsBLL
    End Class
End Namespace
