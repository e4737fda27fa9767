''' <summary>
''' Requests the body-parts page over HTTP and checks that it answers 200, that its form holds the
''' expected heading and controls, and that the two scripts it relies on can be downloaded.
''' </summary>
Public Class PaginaTests
    ''' <summary>
    ''' Shared by every test class, so the site must be listening at this address.
    ''' </summary>
    Public Shared ReadOnly Sitio As New HttpClient With {.BaseAddress = New Uri("http://127.0.0.1:8080/")}

    <Fact>
    Public Sub LaPaginaMuestraSuFormulario()
        Dim respuesta = Sitio.GetAsync("privado/partedelcuerpo.aspx").Result
        Assert.Equal(200, CInt(respuesta.StatusCode))
        Dim html = respuesta.Content.ReadAsStringAsync().Result
        For Each texto In {"PARTES DEL CUERPO", "id=""droppartedelcuerpo""", "id=""txtnombre""", "id=""btnguardar""", "id=""dropbusqueda"""}
            Assert.Contains(texto, html)
        Next
        For Each script In {"js/jquery-1.5.2.min.js", "js/sexyalertbox.v1.2.jquery.js"}
            Assert.Equal(200, CInt(Sitio.GetAsync(script).Result.StatusCode))
        Next
    End Sub
End Class
