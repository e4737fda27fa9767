''' <summary>
''' Runs create, read, update and delete operations on the partedelcuerpo table as script-callable
''' web methods. Each method hands one SQL text and its values to Consulta and returns the rows
''' Consulta builds. The writing methods append a SELECT to their statement, so the same call also
''' answers a confirmation row, and a save also returns the new row's id and name. Every answer, a
''' failure included, is a list of column-name dictionaries, so a caller always reads rows and
''' checks mensaje for an error.
''' </summary>
<System.Web.Script.Services.ScriptService()>
Public Class WSPartedelcuerpo
    Inherits WebService

    <WebMethod()>
    Public Function PartedelcuerpoDatos() As List(Of Dictionary(Of String, Object))
        ' Lists every part, top-level parts and sub-parts alike, sorted by name.
        Return Consulta("SELECT idpartedelcuerpo, nombre FROM partedelcuerpo ORDER BY nombre")
    End Function

    <WebMethod()>
    Public Function SubPartedelcuerpoDatos() As List(Of Dictionary(Of String, Object))
        ' Only rows that have a parent are listed, and their id is renamed idsubpartedelcuerpo.
        Return Consulta("SELECT idpartedelcuerpo AS idsubpartedelcuerpo, nombre FROM partedelcuerpo WHERE idpartesuperior IS NOT NULL ORDER BY nombre")
    End Function

    <WebMethod()>
    Public Function PartedelcuerpoGuardar(nombre As String, masculino As Integer, femenino As Integer, partesuperior As Integer) As List(Of Dictionary(Of String, Object))
        ' The INSERT yields no result set, so the rows read come from the SELECT; LAST_INSERT_ID()
        ' is per connection, so it finds the row that this same connection just added.
        Return Consulta("INSERT INTO partedelcuerpo (nombre, masculino, femenino, idpartesuperior) VALUES (?, ?, ?, ?); " &
                        "SELECT 'Datos guardados correctamente' AS mensaje, idpartedelcuerpo, nombre FROM partedelcuerpo WHERE idpartedelcuerpo = LAST_INSERT_ID()",
                        nombre, masculino, femenino, partesuperior)
    End Function

    <WebMethod()>
    Public Function PartedelcuerpoBuscar(idpartedelcuerpo As Integer) As List(Of Dictionary(Of String, Object))
        ' An unknown id answers zero rows, not an error row.
        Return Consulta("SELECT idpartesuperior, nombre, masculino, femenino FROM partedelcuerpo WHERE idpartedelcuerpo = ?", idpartedelcuerpo)
    End Function

    <WebMethod()>
    Public Function PartedelcuerpoActualizar(idparte As Integer, nombre As String, idpartesuperior As Integer, masculino As Integer, femenino As Integer) As List(Of Dictionary(Of String, Object))
        ' The ? marks bind by position, so idparte, although first in the signature, is passed
        ' last to match the WHERE; an id that matches no row updates nothing and still answers the
        ' success message.
        Return Consulta("UPDATE partedelcuerpo SET nombre = ?, idpartesuperior = ?, masculino = ?, femenino = ? WHERE idpartedelcuerpo = ?; " &
                        "SELECT 'Datos actualizados correctamente' AS mensaje",
                        nombre, idpartesuperior, masculino, femenino, idparte)
    End Function

    <WebMethod()>
    Public Function PartedelcuerpoEliminar(idpartedelcuerpo As Integer) As List(Of Dictionary(Of String, Object))
        ' If the DELETE fails, ExecuteReader throws and Consulta answers its error row instead of
        ' the message.
        Return Consulta("DELETE FROM partedelcuerpo WHERE idpartedelcuerpo = ?; SELECT 'Dato eliminado correctamente' AS mensaje", idpartedelcuerpo)
    End Function

    ' Runs the SQL with its values as positional parameters and answers its rows, each column under its name;
    ' a failure answers one row whose mensaje is "ERROR: " and the failure's message.
    Private Function Consulta(sql As String, ParamArray valores() As Object) As List(Of Dictionary(Of String, Object))
        Dim filas As New List(Of Dictionary(Of String, Object))
        Try
            Using conexion As New MySqlConnection(ConfigurationManager.ConnectionStrings("conexion").ConnectionString),
                  comando As New MySqlCommand(sql, conexion)
                ' Each value becomes an unnamed parameter, so the count and order of valores must
                ' match the ? marks in sql.
                For Each valor In valores
                    comando.Parameters.Add(New MySqlParameter() With {.Value = valor})
                Next
                conexion.Open()
                ' Only the first result set is read.
                Using lector = comando.ExecuteReader()
                    While lector.Read()
                        Dim fila As New Dictionary(Of String, Object)
                        For i = 0 To lector.FieldCount - 1
                            ' Database nulls become Nothing, and a repeated column name keeps the
                            ' later column's value.
                            fila(lector.GetName(i)) = If(lector.IsDBNull(i), Nothing, lector.GetValue(i))
                        Next
                        filas.Add(fila)
                    End While
                End Using
            End Using
        Catch ex As Exception
            ' Rows read before a failure stay in the list, and the error row is appended after
            ' them.
            filas.Add(New Dictionary(Of String, Object) From {{"mensaje", "ERROR: " & ex.Message}})
        End Try
        Return filas
    End Function
End Class
