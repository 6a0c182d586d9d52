Namespace ADODB
    Public Class Connection
    End Class
    Public Class Recordset
    End Class
    Public Class Command
    End Class
End Namespace
