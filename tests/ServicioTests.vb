''' <summary>
''' Calls the web service's JSON endpoints directly over HTTP to check saving, listing, searching,
''' updating and deleting parts, and that deleting a part with sub-parts fails without removing it.
''' Llamar posts a body and unwraps the "d" member that script services wrap results in. Guardar,
''' Buscar and Eliminar build bodies for single methods, and PantallaTests reuses the last two to
''' check and clean up. Each test names its parts with a fresh GUID and deletes what it creates,
''' children before parents.
''' </summary>
Public Class ServicioTests
    ' CABEZA, a top part that db/partedelcuerpo.sql creates.
    Private Const Cabeza = 1

    Private Shared Function Llamar(metodo As String, cuerpo As String) As JsonElement
        Dim respuesta = PaginaTests.Sitio.PostAsync("WSPartedelcuerpo.asmx/" & metodo, New StringContent(cuerpo, Encoding.UTF8, "application/json")).Result
        Assert.Equal(200, CInt(respuesta.StatusCode))
        Return JsonDocument.Parse(respuesta.Content.ReadAsStringAsync().Result).RootElement.GetProperty("d")
    End Function

    Private Shared Function Guardar(nombre As String, partesuperior As Integer) As Integer
        ' Always sends masculino 1 and femenino 2; row 0 is the SELECT that follows the insert,
        ' carrying the new id.
        Dim fila = Llamar("PartedelcuerpoGuardar", "{nombre: """ & nombre & """,masculino: 1,femenino: 2,partesuperior: " & partesuperior & "}")(0)
        Assert.Equal(nombre, fila.GetProperty("nombre").GetString())
        Return fila.GetProperty("idpartedelcuerpo").GetInt32()
    End Function

    Friend Shared Function Buscar(id As Integer) As JsonElement
        Return Llamar("PartedelcuerpoBuscar", "{idpartedelcuerpo: """ & id & """}")
    End Function

    Friend Shared Function Eliminar(id As Integer) As String
        Return Llamar("PartedelcuerpoEliminar", "{idpartedelcuerpo: """ & id & """}")(0).GetProperty("mensaje").GetString()
    End Function

    Private Shared Function Ids(metodo As String, campo As String) As List(Of Integer)
        ' Each listed row must carry campo as an integer, or GetInt32 throws.
        Return Llamar(metodo, "{}").EnumerateArray().Select(Function(fila) fila.GetProperty(campo).GetInt32()).ToList()
    End Function

    <Fact>
    Public Sub GuardaListaBuscaActualizaYElimina()
        Dim nombre = "PARTE " & Guid.NewGuid().ToString("N")
        Dim padre = Guardar(nombre, Cabeza)
        Dim hijo = Guardar(nombre & " HIJA", padre)
        ' A child of a new part has a parent, so both parts must appear in both lists.
        For Each lista In {Ids("PartedelcuerpoDatos", "idpartedelcuerpo"), Ids("SubPartedelcuerpoDatos", "idsubpartedelcuerpo")}
            Assert.Contains(padre, lista)
            Assert.Contains(hijo, lista)
        Next
        Dim encontrada = Buscar(hijo)(0)
        Assert.Equal(padre, encontrada.GetProperty("idpartesuperior").GetInt32())
        Assert.Equal(nombre & " HIJA", encontrada.GetProperty("nombre").GetString())

        Dim cambio = Llamar("PartedelcuerpoActualizar", "{idparte: """ & hijo & """,nombre: """ & nombre & " OTRA"", idpartesuperior: """ & Cabeza & """, masculino: ""2"",femenino: ""1""}")
        Assert.Equal("Datos actualizados correctamente", cambio(0).GetProperty("mensaje").GetString())
        encontrada = Buscar(hijo)(0)
        Assert.Equal(Cabeza, encontrada.GetProperty("idpartesuperior").GetInt32())
        Assert.Equal(nombre & " OTRA", encontrada.GetProperty("nombre").GetString())

        Assert.Equal("Dato eliminado correctamente", Eliminar(hijo))
        ' A deleted id answers an empty array, not an error row.
        Assert.Equal(0, Buscar(hijo).GetArrayLength())
        Assert.DoesNotContain(hijo, Ids("PartedelcuerpoDatos", "idpartedelcuerpo"))
        Eliminar(padre)
    End Sub

    <Fact>
    Public Sub EliminarUnaParteConSubpartesDaErrorYNoBorraNada()
        Dim padre = Guardar("PARTE " & Guid.NewGuid().ToString("N"), Cabeza)
        Dim hijo = Guardar("SUBPARTE " & Guid.NewGuid().ToString("N"), padre)
        ' The service answers its error row instead of the delete message.
        Assert.StartsWith("ERROR: ", Eliminar(padre))
        ' The failed delete left the parent in place.
        Assert.Equal(1, Buscar(padre).GetArrayLength())
        ' The child goes first, because the parent cannot be deleted while it has a child.
        Eliminar(hijo)
        Eliminar(padre)
    End Sub
End Class
