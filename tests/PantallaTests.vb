' Runs the page's own script in Debian's Chromium, driven by Playwright, against the site of host/start.
Public Class PantallaTests
    Implements IAsyncLifetime

    Private playwright As IPlaywright
    Private navegador As IBrowser
    Private pagina As IPage
    Private ReadOnly mensajes As New BlockingCollection(Of String)

    Public Async Function InitializeAsync() As Task Implements IAsyncLifetime.InitializeAsync
        playwright = Await Microsoft.Playwright.Playwright.CreateAsync()
        navegador = Await playwright.Chromium.LaunchAsync(New BrowserTypeLaunchOptions With {.ExecutablePath = "/usr/bin/chromium"})
        pagina = Await navegador.NewPageAsync(New BrowserNewPageOptions With {.BaseURL = PaginaTests.Sitio.BaseAddress.ToString()})
        ' Each dialog, whether an alert or a confirmation, is recorded and then accepted, so a
        ' delete confirmation goes ahead.
        AddHandler pagina.Dialog, Async Sub(remitente, dialogo)
                                      mensajes.Add(dialogo.Message)
                                      Await dialogo.AcceptAsync()
                                  End Sub
        Await pagina.GotoAsync("privado/partedelcuerpo.aspx")
        ' Waits until the page script has filled the search list with option 1; Attached is used
        ' because options inside a closed select never count as visible.
        Await pagina.WaitForSelectorAsync("#dropbusqueda option[value='1']", New PageWaitForSelectorOptions With {.State = WaitForSelectorState.Attached})
    End Function

    Public Async Function DisposeAsync() As Task Implements IAsyncLifetime.DisposeAsync
        Await navegador.CloseAsync()
        playwright.Dispose()
    End Function

    ' The text of the next message box the page shows.
    Private Function Mensaje() As String
        Dim texto As String = Nothing
        ' Waits up to 10 seconds for the dialog handler to record a message.
        Assert.True(mensajes.TryTake(texto, 10000), "the page showed no message")
        Return texto
    End Function

    <Fact>
    Public Async Function ActualizarTrasBuscarConservaMasculinoYFemenino() As Task
        ' A GUID keeps the name unique between runs.
        Await pagina.FillAsync("#txtnombre", "PARTE " & Guid.NewGuid().ToString("N"))
        ' Only masculino is changed; femenino is left as the page sets it, and the final check
        ' expects 1.
        Await pagina.SelectOptionAsync("#dropmasculino", "2")
        Await pagina.ClickAsync("#btnguardar")
        Assert.Contains("Datos guardados correctamente", Mensaje())
        ' Assumes the newly saved part is the last option of the search list.
        Dim id = Await pagina.EvalOnSelectorAsync(Of String)("#dropbusqueda", "lista => lista.options[lista.length - 1].value")
        Await pagina.SelectOptionAsync("#dropbusqueda", id)
        Await pagina.ClickAsync("#btnbuscar")
        Await pagina.ClickAsync("#btnactualizar")
        Assert.Contains("Datos actualizados correctamente", Mensaje())
        ' Reads the row back through the service to confirm that search then update wrote back the
        ' stored masculino and femenino values.
        Dim parte = ServicioTests.Buscar(CInt(id))(0)
        Assert.Equal(2, parte.GetProperty("masculino").GetInt32())
        Assert.Equal(1, parte.GetProperty("femenino").GetInt32())
        ServicioTests.Eliminar(CInt(id))
    End Function

    <Fact>
    Public Async Function GuardarActualizarYEliminarMuestranElFalloDelServidor() As Task
        ' Only URLs ending in these three method names are answered with a 500 error, so the list
        ' and search calls still reach the server.
        Await pagina.RouteAsync(New Regex("Partedelcuerpo(Guardar|Actualizar|Eliminar)$"),
                                Function(ruta) ruta.FulfillAsync(New RouteFulfillOptions With {.Status = 500, .Body = "Servidor caido"}))
        Await pagina.FillAsync("#txtnombre", "PARTE")
        Await pagina.ClickAsync("#btnguardar")
        Assert.Contains("Servidor caido", Mensaje())
        ' Option 1 is the CABEZA part; the update and delete on it are intercepted and never reach
        ' the server.
        Await pagina.SelectOptionAsync("#dropbusqueda", "1")
        Await pagina.ClickAsync("#btnbuscar")
        Await pagina.ClickAsync("#btnactualizar")
        Assert.Contains("Servidor caido", Mensaje())
        Await pagina.ClickAsync("#btneliminar")
        ' The delete first shows a confirmation, which the handler accepts, and only then the
        ' failure message, so the two are taken in this order.
        Assert.Contains("Deseas Eliminar", Mensaje())
        Assert.Contains("Servidor caido", Mensaje())
    End Function
End Class
