''' <summary>Runs first of all: points Database.sConn at the data file under the program's folder.</summary>
Public Class ZalbeRa
    Public Shared Sub Startup()
        If String.IsNullOrEmpty(Database.sConn) Then
            Database.sConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data\ypjxc.mdb")
        End If
    End Sub
End Class

''' <summary>The same start for the forms that call it by this name.</summary>
Public Class PriveRexSoft
    Public Shared Sub Startup()
        ZalbeRa.Startup()
    End Sub
End Class

''' <summary>The one shared Database whose Connection the forms use.</summary>
Public Class RalmeTra
    Public Shared ReadOnly I_DB As New Database
End Class
