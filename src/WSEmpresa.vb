' Servicio web de la pagina Datos Clinica (privado/empresa.aspx): cada metodo responde una lista, que la pagina lee en msg.d.
<ScriptService()>
Public Class WSEmpresa
    Inherits WebService

    <WebMethod()>
    Public Function EmpresaDatos() As List(Of EmpresaResultado)
        ' mensaje is Nothing, so each row carries only idempresa and nombre, and an empty table
        ' yields an empty list rather than a message row.
        Return Consulta(Nothing, "SELECT idempresa, nombre FROM empresa ORDER BY idempresa")
    End Function

    <WebMethod()>
    Public Function EmpresaBuscar(ByVal idempresa As Integer) As List(Of EmpresaResultado)
        ' Each matching row fills the six text fields while idempresa stays 0, since it is not
        ' selected; an unknown id gives an empty list.
        Return Consulta(Nothing, "SELECT nombre, telefono, fax, direccion, correo, eslogan FROM empresa WHERE idempresa = @idempresa", "@idempresa", idempresa)
    End Function

    <WebMethod()>
    Public Function Empresa(ByVal nombre As String, ByVal telefono As String, ByVal fax As String, ByVal direccion As String, ByVal correo As String, ByVal eslogan As String) As List(Of EmpresaResultado)
        ' The command runs the insert and then a select on the same connection, so
        ' last_insert_rowid() finds the new row and the caller gets its idempresa and nombre along
        ' with the success message.
        Return Consulta("Datos guardados correctamente",
            "INSERT INTO empresa (nombre, telefono, fax, direccion, correo, eslogan) VALUES (@nombre, @telefono, @fax, @direccion, @correo, @eslogan);" &
            " SELECT idempresa, nombre FROM empresa WHERE idempresa = last_insert_rowid()",
            "@nombre", nombre, "@telefono", telefono, "@fax", fax, "@direccion", direccion, "@correo", correo, "@eslogan", eslogan)
    End Function

    <WebMethod()>
    Public Function EmpresaActualizar(ByVal nombre As String, ByVal telefono As String, ByVal fax As String, ByVal direccion As String, ByVal correo As String, ByVal eslogan As String, ByVal idempresa As Integer) As List(Of EmpresaResultado)
        ' UPDATE yields no rows, so the list holds just the message, even when no row has that
        ' idempresa.
        Return Consulta("Datos actualizados correctamente",
            "UPDATE empresa SET nombre = @nombre, telefono = @telefono, fax = @fax, direccion = @direccion, correo = @correo, eslogan = @eslogan WHERE idempresa = @idempresa",
            "@nombre", nombre, "@telefono", telefono, "@fax", fax, "@direccion", direccion, "@correo", correo, "@eslogan", eslogan, "@idempresa", idempresa)
    End Function

    <WebMethod()>
    Public Function EmpresaEliminar(ByVal idempresa As Integer) As List(Of EmpresaResultado)
        ' As with the update, the message comes back whether or not a row was deleted.
        Return Consulta("Dato eliminado correctamente", "DELETE FROM empresa WHERE idempresa = @idempresa", "@idempresa", idempresa)
    End Function

    ' Ejecuta sql con los parametros (nombre, valor, ...); cada fila pasa a un resultado por el nombre de sus columnas.
    ' Sin filas, responde solo el mensaje; si la base falla, un mensaje que empieza con ERROR.
    Private Function Consulta(ByVal mensaje As String, ByVal sql As String, ByVal ParamArray parametros() As Object) As List(Of EmpresaResultado)
        Dim lista As New List(Of EmpresaResultado)
        Try
            Using cn As New SqliteConnection(ConfigurationManager.ConnectionStrings("empresa").ConnectionString), cmd As New SqliteCommand(sql, cn)
                ' Arguments are read in pairs, name then value; an odd count makes parametros(i +
                ' 1) throw, which ends in the ERROR message.
                For i As Integer = 0 To parametros.Length - 1 Step 2
                    cmd.Parameters.AddWithValue(parametros(i), parametros(i + 1))
                Next
                cn.Open()
                Using dr As SqliteDataReader = cmd.ExecuteReader()
                    While dr.Read()
                        Dim fila As New EmpresaResultado With {.mensaje = mensaje}
                        For c As Integer = 0 To dr.FieldCount - 1
                            ' NULL columns are skipped, leaving 0 or Nothing in that field; a
                            ' column with no matching field raises an error that is caught below.
                            If Not dr.IsDBNull(c) Then CallByName(fila, dr.GetName(c), CallType.Let, dr(c))
                        Next
                        lista.Add(fila)
                    End While
                End Using
            End Using
            If lista.Count = 0 AndAlso mensaje IsNot Nothing Then lista.Add(New EmpresaResultado With {.mensaje = mensaje})
        Catch ex As Exception
            ' Rows read before the failure are dropped, so in this path the caller sees a single
            ' element holding the error.
            lista.Clear()
            lista.Add(New EmpresaResultado With {.mensaje = "ERROR: " & ex.Message})
        End Try
        Return lista
    End Function
End Class

Public Class EmpresaResultado
    Public idempresa As Integer
    Public nombre, telefono, fax, direccion, correo, eslogan, mensaje As String
End Class
