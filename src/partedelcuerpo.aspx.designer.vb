Option Strict On
Option Explicit On

Imports System.Reflection
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class privado_partedelcuerpo_aspx
    Inherits privado_partedelcuerpo

    Private Shared __initialized As Boolean
    Private Shared __fileDependencies As Object
    Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/privado/partedelcuerpo.aspx"
        If Not __initialized Then
            Dim dependencies(1) As String
            dependencies(0) = "~/privado/partedelcuerpo.aspx"
            dependencies(1) = "~/privado/partedelcuerpo.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(
            vbCrLf &
            vbCrLf &
            "<!doctype html>" & vbCrLf &
            "<html lang=""en"">" & vbCrLf &
            vbCrLf &
            "<head>" & vbCrLf &
            vbTab & "<meta charset=""utf-8""/>" & vbCrLf &
            vbTab & "<title> SALUD * VERDE Online</title>" & vbCrLf &
            vbTab & vbCrLf &
            vbTab & "<link rel=""stylesheet"" href=""../css/layout.css"" type=""text/css"" media=""screen"" />" & vbCrLf &
            vbTab & "<link rel=""stylesheet"" href=""../css/sexyalertbox.css"" type=""text/css"" media=""screen"" />" & vbCrLf &
            vbTab & vbCrLf &
            "    <!--[if lt IE 9]>" & vbCrLf &
            vbTab & "<link rel=""stylesheet"" href=""../css/ie.css"" type=""text/css"" media=""screen"" />" & vbCrLf &
            vbTab & "<script src=""http://html5shim.googlecode.com/svn/trunk/html5.js""></script>" & vbCrLf &
            vbTab & "<![endif]-->" & vbCrLf &
            vbTab & "<script src=""../js/jquery-1.5.2.min.js"" type=""text/javascript""></script>" & vbCrLf &
            vbTab & "<script src=""../js/hideshow.js"" type=""text/javascript""></script>" & vbCrLf &
            vbTab & "<script src=""../js/jquery.tablesorter.min.js"" type=""text/javascript""></script>" & vbCrLf &
            vbTab & "<script type=""text/javascript"" src=""../js/jquery.equalHeight.js""></script>" & vbCrLf &
            "    <script type=""text/javascript"" src=""../js/jquery.easing.1.3.js""></script>" & vbCrLf &
            "    <script type=""text/javascript"" src=""../js/sexyalertbox.v1.2.jquery.js""></script>" & vbCrLf &
            vbTab & "<script type=""text/javascript"">" & vbCrLf &
            vbCrLf &
            "            function cargaPartesCuerpo (){" & vbCrLf &
            "                $.ajax({" & vbCrLf &
            vbCrLf &
            "                    type: ""POST""," & vbCrLf &
            "                    url: ""../WSPartedelcuerpo.asmx/PartedelcuerpoDatos""," & vbCrLf &
            "                    data: ""{}""," & vbCrLf &
            "                    contentType: ""application/json; charset=utf-8""," & vbCrLf &
            "                    dataType: ""json""," & vbCrLf &
            "                    success: function (msg) {" & vbCrLf &
            "                        $(""#droppartedelcuerpo"").html("""");" & vbCrLf &
            "                        $(""#dropbusqueda"").html("""");" & vbCrLf &
            vbCrLf &
            "                        $.each(msg.d, function () {" & vbCrLf &
            "                            $(""#dropbusqueda"").append($(""<option></option>"").attr(""value"", this.idpartedelcuerpo).text(this.nombre));" & vbCrLf &
            "                            $(""#droppartedelcuerpo"").append($(""<option></option>"").attr(""value"", this.idpartedelcuerpo).text(this.nombre));" & vbCrLf &
            "                            " & vbCrLf &
            "                            });" & vbCrLf &
            "                    }," & vbCrLf &
            "                    error: function (msg) { alert('Error: ' + msg.responseText); }" & vbCrLf &
            "                });" & vbCrLf &
            "            }" & vbCrLf &
            vbCrLf &
            "            function cargaSubPartesCuerpo (){" & vbCrLf &
            "                $.ajax({" & vbCrLf &
            vbTab & "                type: ""POST""," & vbCrLf &
            vbTab & "                url: ""../WSPartedelcuerpo.asmx/SubPartedelcuerpoDatos""," & vbCrLf &
            vbTab & "                data: ""{}""," & vbCrLf &
            vbTab & "                contentType: ""application/json; charset=utf-8""," & vbCrLf &
            vbTab & "                dataType: ""json""," & vbCrLf &
            vbTab & "                success: function (msg) {" & vbCrLf &
            vbTab & "                    $(""#dropbusqueda"").html("""");" & vbCrLf &
            vbTab & "                    $(""#droppartedelcuerpo"").html("""");" & vbCrLf &
            vbTab & "                        $.each(msg.d, function () {" & vbCrLf &
            vbTab & "                            $(""#dropbusqueda"").append($(""<option></option>"").attr(""value"", this.idsubpartedelcuerpo).text(this.nombre))" & vbCrLf &
            vbTab & "                            $(""#droppartedelcuerpo"").append($(""<option></option>"").attr(""value"", this.idsubpartedelcuerpo).text(this.nombre))" & vbCrLf &
            "                        });" & vbCrLf &
            vbTab & "                }," & vbCrLf &
            vbTab & "                error: function (msg) { alert('Error: ' + msg.responseText);}" & vbCrLf &
            vbTab & "            });" & vbCrLf &
            "            }" & vbCrLf &
            vbCrLf &
            vbCrLf &
            "            $(document).ready(function () {" & vbCrLf &
            vbCrLf &
            "                //FUNCION UTILIZADA PARA OCULTAR BOTON ACTUALIZAR,ELIMINAR,CANCELAR Y PARA MOSTRAR EL BOTON GUARDAR, LIMPIAR FORMULARIO Y FOCO A UN TEXTO" & vbCrLf &
            "                function inicializa() {" & vbCrLf &
            "                    document.getElementById('btnguardar').style.display = '';" & vbCrLf &
            "                    document.getElementById('btnactualizar').style.display = 'none';" & vbCrLf &
            "                    document.getElementById('btneliminar').style.display = 'none';" & vbCrLf &
            "                    document.getElementById('btncancelar').style.display = 'none';" & vbCrLf &
            "                    document.getElementById(""formulario"").reset();" & vbCrLf &
            "                    document.getElementById('txtnombre').focus();" & vbCrLf &
            "                }" & vbCrLf &
            vbCrLf &
            vbCrLf &
            "                //cargaPartesCuerpo();" & vbCrLf &
            "                //cargaSubPartesCuerpo();" & vbCrLf &
            "                cargaPartesCuerpo();" & vbCrLf &
            "                //When page loads..." & vbCrLf &
            "                $("".tab_content"").hide(); //Hide all content" & vbCrLf &
            "                $(""ul.tabs li:first"").addClass(""active"").show(); //Activate first tab" & vbCrLf &
            "                $("".tab_content:first"").show(); //Show first tab content" & vbCrLf &
            vbCrLf &
            "                //On Click Event" & vbCrLf &
            "                $(""ul.tabs li"").click(function () {" & vbCrLf &
            vbCrLf &
            "                    $(""ul.tabs li"").removeClass(""active""); //Remove any ""active"" class" & vbCrLf &
            "                    $(this).addClass(""active""); //Add ""active"" class to selected tab" & vbCrLf &
            "                    $("".tab_content"").hide(); //Hide all tab content" & vbCrLf &
            vbCrLf &
            "                    var activeTab = $(this).find(""a"").attr(""href""); //Find the href attribute value to identify the active tab + content" & vbCrLf &
            "                    $(activeTab).fadeIn(); //Fade in the active ID content" & vbCrLf &
            "                    return false;" & vbCrLf &
            "                });" & vbCrLf &
            vbCrLf &
            vbCrLf &
            "                //BOTON GUARDAR PARTE DEL CUERPO" & vbCrLf &
            "                $('#btnguardar').click(function () {" & vbCrLf &
            "                    var nombre = document.getElementById('txtnombre').value;" & vbCrLf &
            "                    var idpartedelcuerpo = document.getElementById('droppartedelcuerpo').value;" & vbCrLf &
            "                    var dropmasculino = document.getElementById('dropmasculino').value;" & vbCrLf &
            "                    var dropfemenino = document.getElementById('dropfemenino').value;" & vbCrLf &
            vbCrLf &
            "                    $.ajax({" & vbCrLf &
            "                        type: ""POST""," & vbCrLf &
            "                        url: ""../WSPartedelcuerpo.asmx/PartedelcuerpoGuardar""," & vbCrLf &
            "                        data: '{nombre: ' + JSON.stringify(nombre) + ',masculino: ' + dropmasculino + ',femenino: ' + dropfemenino + ',partesuperior: ' + idpartedelcuerpo + '}'," & vbCrLf &
            "                        contentType: ""application/json; charset=utf-8""," & vbCrLf &
            "                        dataType: ""json""," & vbCrLf &
            "                        success: guardarsi," & vbCrLf &
            "                        error: guardarno" & vbCrLf &
            "                    });" & vbCrLf &
            vbCrLf &
            "                });" & vbCrLf &
            vbCrLf &
            "                function guardarsi(msg) {" & vbCrLf &
            "                    $.each(msg.d, function () {" & vbCrLf &
            "                        var mensaje = this.mensaje;" & vbCrLf &
            "                        if (mensaje.substring(0, 5) == ""ERROR"")" & vbCrLf &
            "                            Sexy.error(""<h1>Control Medico Web</h1><br/><p>"" + mensaje + ""</p>"");" & vbCrLf &
            "                        else {" & vbCrLf &
            "                            Sexy.info(""<h1>Control Medico Web</h1><br/><p>"" + mensaje + ""</p>"");" & vbCrLf &
            "                            $(""#dropbusqueda"").append($(""<option></option>"").attr(""value"", this.idpartedelcuerpo).text(this.nombre));" & vbCrLf &
            "                            $(""#droppartedelcuerpo"").append($(""<option></option>"").attr(""value"", this.idpartedelcuerpo).text(this.nombre));" & vbCrLf &
            "                            //document.getElementById('formulario').reset();" & vbCrLf &
            "                            document.getElementById('txtnombre').focus();" & vbCrLf &
            "                            document.getElementById('txtnombre').value = """";" & vbCrLf &
            vbCrLf &
            "                            document.getElementById('dropmasculino').selectedIndex = 0;" & vbCrLf &
            "                            document.getElementById('dropfemenino').selectedIndex = 0;" & vbCrLf &
            "                        }" & vbCrLf &
            "                    });" & vbCrLf &
            "                }" & vbCrLf &
            "                function guardarno(msg) {" & vbCrLf &
            "                    Sexy.error(""<h1>Control Medico Web</h1><p>"" + msg.responseText + ""</p>"");" & vbCrLf &
            "                }" & vbCrLf &
            vbCrLf &
            vbCrLf &
            vbCrLf &
            "                //BOTON BUSCAR PARTE DEL CUERPO" & vbCrLf &
            "                $('#btnbuscar').click(function () {" & vbCrLf &
            "                    var idsubpartedelcuerpo = document.getElementById('dropbusqueda').value;" & vbCrLf &
            "                    $.ajax({" & vbCrLf &
            "                        type: ""POST""," & vbCrLf &
            "                        url: ""../WSPartedelcuerpo.asmx/PartedelcuerpoBuscar""," & vbCrLf &
            "                        data: '{idpartedelcuerpo: ""' + idsubpartedelcuerpo + '""}'," & vbCrLf &
            "                        contentType: ""application/json; charset=utf-8""," & vbCrLf &
            "                        dataType: ""json""," & vbCrLf &
            "                        success: buscarsi," & vbCrLf &
            "                        error: buscarno" & vbCrLf &
            "                    });" & vbCrLf &
            vbCrLf &
            "                });" & vbCrLf &
            vbCrLf &
            "                function buscarsi(msg) {" & vbCrLf &
            "                    console.log(msg.d);" & vbCrLf &
            "                    $.each(msg.d, function () {" & vbCrLf &
            "                        document.getElementById('droppartedelcuerpo').value = this.idpartesuperior;" & vbCrLf &
            "                        document.getElementById('txtnombre').value = this.nombre;" & vbCrLf &
            "                        document.getElementById('dropmasculino').value = this.masculino;" & vbCrLf &
            "                        document.getElementById('dropfemenino').value = this.femenino;" & vbCrLf &
            "                        document.getElementById('btnactualizar').style.display = '';" & vbCrLf &
            "                        document.getElementById('btneliminar').style.display = '';" & vbCrLf &
            "                        document.getElementById('btncancelar').style.display = '';" & vbCrLf &
            "                        document.getElementById('btnguardar').style.display = 'none';" & vbCrLf &
            "                    });" & vbCrLf &
            "                }" & vbCrLf &
            "                function buscarno(msg) {" & vbCrLf &
            "                    //.responseText" & vbCrLf &
            "                    Sexy.error(""<h1>Control Medico Web</h1><br/><p>"" + msg.responseText + ""</p>"");" & vbCrLf &
            "                }" & vbCrLf &
            vbCrLf &
            vbCrLf &
            vbCrLf &
            vbCrLf &
            "                //BOTON ACTUALIZAR PARTE DEL CUERPO" & vbCrLf &
            "                $('#btnactualizar').click(function () {" & vbCrLf &
            "                    var idparte = document.getElementById('dropbusqueda').value;" & vbCrLf &
            "                    " & vbCrLf &
            "                    var nombre = document.getElementById('txtnombre').value;" & vbCrLf &
            "                    var idpartesuperior = document.getElementById('droppartedelcuerpo').value;" & vbCrLf &
            "                    var dropmasculino = document.getElementById('dropmasculino').value;" & vbCrLf &
            "                    var dropfemenino = document.getElementById('dropfemenino').value; " & vbCrLf &
            "                    $.ajax({" & vbCrLf &
            "                        type: ""POST""," & vbCrLf &
            "                        url: ""../WSPartedelcuerpo.asmx/PartedelcuerpoActualizar""," & vbCrLf &
            "                        data: '{idparte: ""' + idparte + '"",nombre: ' + JSON.stringify(nombre) + ', idpartesuperior: ""' + idpartesuperior + '"", masculino: ""' + dropmasculino + '"",femenino: ""' + dropfemenino + '""}'," & vbCrLf &
            "                        contentType: ""application/json; charset=utf-8""," & vbCrLf &
            "                        dataType: ""json""," & vbCrLf &
            "                        success: actualizasi," & vbCrLf &
            "                        error: actualizano" & vbCrLf &
            "                    });" & vbCrLf &
            vbCrLf &
            "                });" & vbCrLf &
            vbCrLf &
            "                function actualizasi(msg) {" & vbCrLf &
            "                    $.each(msg.d, function () {" & vbCrLf &
            "                        var mensaje = this.mensaje;" & vbCrLf &
            "                        if (mensaje.substring(0, 5) == ""ERROR"")" & vbCrLf &
            "                            Sexy.error(""<h1>Control Medico Web</h1><br/><p>"" + mensaje + ""</p>"");" & vbCrLf &
            "                        else {" & vbCrLf &
            "                            Sexy.info(""<h1>Control Medico Web</h1><br/><p>"" + mensaje + ""</p>"");" & vbCrLf &
            "                            var posicion = document.getElementById('dropbusqueda').selectedIndex;" & vbCrLf &
            "                            document.getElementById('dropbusqueda').options[posicion].text = document.getElementById('txtnombre').value;" & vbCrLf &
            "                            document.getElementById('droppartedelcuerpo').options[posicion].text = document.getElementById('txtnombre').value;" & vbCrLf &
            "                            inicializa();" & vbCrLf &
            "                        }" & vbCrLf &
            vbCrLf &
            vbCrLf &
            "                    });" & vbCrLf &
            vbCrLf &
            "                }" & vbCrLf &
            "                function actualizano(msg) {" & vbCrLf &
            "                    //.responseText" & vbCrLf &
            "                    Sexy.error(""<h1>Control Medico Web</h1><p>"" + msg.responseText + ""</p>"");" & vbCrLf &
            "                }" & vbCrLf &
            vbCrLf &
            vbCrLf &
            vbCrLf &
            "                //BOTON ELIMINAR PARTE DEL CUERPO" & vbCrLf &
            "                $('#btneliminar').click(function () {" & vbCrLf &
            vbCrLf &
            vbCrLf &
            "                    Sexy.confirm('<h1>Advertencia</h1><p>¿Deseas Eliminar el registro seleccionado?</p><p>Pulsa ""Ok"" para continuar, o pulsa ""Cancelar"" para salir.</p>', { onComplete:" & vbCrLf &
            "                function (returnvalue) {" & vbCrLf &
            "                    if (returnvalue) {" & vbCrLf &
            "                        var idpartedelcuerpo = document.getElementById('dropbusqueda').value;" & vbCrLf &
            vbCrLf &
            "                        $.ajax({" & vbCrLf &
            "                            type: ""POST""," & vbCrLf &
            "                            url: ""../WSPartedelcuerpo.asmx/PartedelcuerpoEliminar""," & vbCrLf &
            "                            data: '{idpartedelcuerpo: ""' + idpartedelcuerpo + '""}'," & vbCrLf &
            "                            contentType: ""application/json; charset=utf-8""," & vbCrLf &
            "                            dataType: ""json""," & vbCrLf &
            "                            success: eliminasi," & vbCrLf &
            "                            error: eliminano" & vbCrLf &
            "                        });" & vbCrLf &
            "                    }" & vbCrLf &
            "                }" & vbCrLf &
            "                    });" & vbCrLf &
            "                });" & vbCrLf &
            vbCrLf &
            "                function eliminasi(msg) {" & vbCrLf &
            "                    $.each(msg.d, function () {" & vbCrLf &
            "                        var mensaje = this.mensaje;" & vbCrLf &
            "                        if (mensaje.substring(0, 5) == ""ERROR"")" & vbCrLf &
            "                            Sexy.error(""<h1>Control Medico Web</h1><br/><p>"" + mensaje + ""</p>"");" & vbCrLf &
            "                        else {" & vbCrLf &
            "                            Sexy.info(""<h1>Control Medico Web</h1><br/><p> Dato eliminado correctamente </p>"");" & vbCrLf &
            "                            var posicion = document.getElementById('dropbusqueda').selectedIndex;" & vbCrLf &
            "                            document.getElementById('dropbusqueda').remove(posicion);" & vbCrLf &
            "                            document.getElementById('droppartedelcuerpo').remove(posicion);" & vbCrLf &
            "                            inicializa();" & vbCrLf &
            "                        }" & vbCrLf &
            vbCrLf &
            "                    });" & vbCrLf &
            vbCrLf &
            "                }" & vbCrLf &
            "                function eliminano(msg) {" & vbCrLf &
            "                    Sexy.error(""<h1>Control Medico Web</h1><p>"" + msg.responseText + ""</p>"");" & vbCrLf &
            "                }" & vbCrLf &
            vbCrLf &
            vbCrLf &
            vbCrLf &
            "                //BOTON CANCELAR " & vbCrLf &
            "                $('#btncancelar').click(function () {" & vbCrLf &
            "                    inicializa();" & vbCrLf &
            "                });" & vbCrLf &
            vbCrLf &
            vbCrLf &
            vbCrLf &
            "            });" & vbCrLf &
            vbCrLf &
            "</script>" & vbCrLf &
            vbCrLf &
            vbCrLf &
            "</head>" & vbCrLf &
            vbCrLf &
            vbCrLf &
            "<body>" & vbCrLf &
            "<form id=""formulario"" >" & vbCrLf &
            vbTab & "<header id=""header"">" & vbCrLf &
            vbTab & vbTab & "<hgroup>" & vbCrLf &
            vbTab & vbTab & vbTab & "<h1 class=""site_title""><a href=""menu.aspx"">SALUD * VERDE Online</a></h1>" & vbCrLf &
            vbTab & vbTab & vbTab & "<h2 class=""section_title"">SALUD * VERDE</h2><div class=""btn_view_site""></div>" & vbCrLf &
            vbTab & vbTab & "</hgroup>" & vbCrLf &
            vbTab & "</header> <!-- end of header bar -->" & vbCrLf &
            vbTab & vbCrLf &
            vbTab & "<section id=""secondary_bar"">" & vbCrLf &
            vbTab & vbTab & "<div class=""user"">" & vbCrLf &
            vbTab & vbTab & vbTab & "<p>Usuario Conectado: ")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 117
        traceData(3) = 13620
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As MethodInfo
        Dim helperMethod As MethodInfo
        Dim helperType As Type = Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
        If helperType IsNot Nothing Then
            helperMethod = helperType.GetMethod(helperName)
        Else
            helperMethod = Nothing
        End If
        Return helperMethod
    End Function

    Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
        If __PageInspector_SetTraceDataMethod IsNot Nothing Then
            __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlusuario() As Label
        Dim ctrl As Label = New Label()
        Me.usuario = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = ""
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-transform:uppercase;color:#04B404;text-shadow: 1px 1px white; font-weight:bolder;")
        ctrl.ID = "usuario"
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 13737
        traceData(3) = 154
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(
            "</p>" & vbCrLf &
            vbTab & vbTab & vbTab & "<!-- <a class=""logout_user"" href=""#"" title=""Logout"">Logout</a> -->" & vbCrLf &
            vbTab & vbTab & "</div>" & vbCrLf &
            vbTab & vbTab & "<div class=""breadcrumbs_container"">" & vbCrLf &
            vbTab & vbTab & vbTab & "<article class=""breadcrumbs""><a href=""menu.aspx"">SALUD * VERDE Online</a> <div class=""breadcrumb_divider""></div> <a class=""current"">Web</a></article>" & vbCrLf &
            vbTab & vbTab & "</div>" & vbCrLf &
            vbTab & "</section><!-- end of secondary bar -->" & vbCrLf &
            vbTab & vbCrLf &
            vbTab & "<aside id=""sidebar"" class=""column"">" & vbCrLf &
            vbTab & vbTab & vbCrLf &
            "                     <h3>PACIENTES</h3>" & vbLf &
            vbTab & vbTab & "<ul class=""toggle"">" & vbLf &
            "            <li class=""icn_new_article""><a href=""pacienteconsulta.aspx"">Consulta</a></li>" & vbLf &
            vbTab & vbTab & vbTab & "<li class=""icn_edit_article""><a href=""paciente.aspx"">Paciente</a></li>" & vbLf &
            vbTab & vbTab & vbTab & "<li class=""icn_categories""><a  href=""pacientehistorial.aspx"">Historial</a></li>" & vbLf &
            vbTab & vbTab & "</ul>" & vbLf &
            "        <h3>MEDICAMENTOS</h3>" & vbLf &
            vbTab & vbTab & "<ul class=""toggle"">" & vbLf &
            "            <li class=""icn_folder""><a href=""ingresomedicina.aspx"" >Compra de medicamento</a></li>" & vbLf &
            "            " & vbLf &
            vbTab & vbTab & "</ul>" & vbLf &
            vbTab & vbTab & "<h3>DATOS DE CONSULTA</h3>" & vbLf &
            vbTab & vbTab & "<ul class=""toggle"">" & vbLf &
            vbTab & vbTab & vbTab & "<li class=""icn_folder""><a href=""tratamiento.aspx"">Tratamientos</a></li>" & vbLf &
            vbTab & vbTab & vbTab & "<li class=""icn_folder""><a href=""sintoma.aspx"">Sintomas</a></li>" & vbLf &
            "            <li class=""icn_folder""><a href=""#"" style=""color:#04B404;text-shadow: 1px 1px white; font-weight:bolder;"">Partes del cuerpo</a></li>" & vbLf &
            "            " & vbLf &
            vbTab & vbTab & "</ul>" & vbLf &
            "        <h3>DATOS GENERALES</h3>" & vbLf &
            vbTab & vbTab & "<ul class=""toggle"">" & vbLf &
            vbTab & vbTab & "    <!--<li class=""icn_folder""><a href=""empresa.aspx"">Clinica</a></li>-->" & vbLf &
            vbTab & vbTab & "    <li class=""icn_folder""><a href=""empleado.aspx"">Empleados</a></li>" & vbLf &
            "            <li class=""icn_folder""><a href=""empleadopuesto.aspx"">Cargos</a></li>" & vbLf &
            "            " & vbTab & vbTab & "    <li class=""icn_folder""><a href=""profesion.aspx"">Profesiones</a></li>" & vbLf &
            "            <li class=""icn_folder""><a href=""nacionalidad.aspx"">Nacionalidades</a></li>" & vbLf &
            "            <li class=""icn_folder"">")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 13891
        traceData(3) = 1716
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl("Datos Clinica")
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 15645
        traceData(3) = 13
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlAnchor
        Dim ctrl As HtmlAnchor = New HtmlAnchor()
        ctrl.HRef = "empresa.aspx"
        CType(ctrl, IParserAccessor).AddParsedSubObject(Me.__BuildControl__control5())
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 15607
        traceData(3) = 55
        traceData(4) = False
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As LiteralControl
        Dim ctrl As LiteralControl = New LiteralControl(
            "</li>" & vbLf &
            vbTab & vbTab & vbLf &
            "        </ul>" & vbLf &
            vbTab & vbTab & "<h3>USUARIOS</h3>" & vbLf &
            vbTab & vbTab & "<ul class=""toggle"">" & vbLf &
            vbTab & vbTab & vbTab & "<li class=""icn_add_user""><a href=""usuario.aspx"">Usuarios</a></li>" & vbLf &
            "<!--" & vbTab & vbTab & vbTab & "<li class=""icn_view_users""><a href=""usuarioperfil.aspx"">Perfiles</a></li>" & vbLf &
            vbTab & vbTab & vbTab & "<li class=""icn_profile""><a href=""usuariorol.aspx"">Roles</a></li>-->" & vbLf &
            vbTab & vbTab & "    <li class=""icn_profile""><a href=""usuarioactualizar.aspx"">Cambiar Contrasena</a></li>" & vbLf &
            vbTab & vbTab & "<li class=""icn_profile""><a href=""logout.aspx"">Cerrar sesion</a></li>" & vbLf &
            vbTab & vbTab & "</ul>" & vbLf &
            vbTab & vbTab & vbLf &
            vbTab & vbTab & "<footer>" & vbLf &
            vbTab & vbTab & vbTab & "<hr />" & vbLf &
            vbTab & vbTab & vbTab & "<p><strong>Copyright &copy; 2012 Control medico web 1.0</strong></p>" & vbLf &
            vbTab & vbTab & vbTab & vbLf &
            vbTab & vbTab & "</footer>" & vbCrLf &
            vbCrLf &
            vbTab & "</aside><!-- end of sidebar -->" & vbCrLf &
            vbTab & vbCrLf &
            vbTab & "<section id=""main"" class=""column"">" & vbCrLf &
            vbTab & vbTab & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbCrLf &
            vbTab & vbTab & "<article class=""module width_full"">" & vbCrLf &
            vbTab & vbTab & vbTab & "<header><h3>PARTES DEL CUERPO</h3></header>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "<div class=""module_content"">" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<fieldset style=""width:48%; float:left; margin-right: 3%;""> <!-- to make two field float next to one another, adjust values accordingly -->" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<label>Parte del cuerpo </label>" & vbCrLf &
            "                            <select id=""droppartedelcuerpo"" >" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "        <option>Seleccione</option>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & "    </select>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "</fieldset>" & vbCrLf &
            "                        <fieldset style=""width:48%; float:left;""> <!-- to make two field float next to one another, adjust values accordingly -->" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<label>Nombre de la subparte </label>" & vbCrLf &
            "                            <input type=""text"" id=""txtnombre"" style=""width:92%;""/>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "</fieldset>" & vbCrLf &
            vbCrLf &
            "                        <fieldset style=""width:48%; float:left;margin-right: 3%;""> <!-- to make two field float next to one another, adjust values accordingly -->" & vbLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<label>APLICA A UNA MUJER</label>" & vbLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<select id=""dropfemenino"">" & vbLf &
            "                                <option value=""1"">SI</option>" & vbLf &
            "                                <option value=""2"">NO</option>" & vbLf &
            "                            </select>" & vbLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "</fieldset>" & vbLf &
            vbLf &
            "                        <fieldset style=""width:48%; float:left;""> <!-- to make two field float next to one another, adjust values accordingly -->" & vbLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<label>APLICA A UN HOMBRE</label>" & vbLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<select id=""dropmasculino"">" & vbLf &
            "                                <option value=""1"">SI</option>" & vbLf &
            "                                <option value=""2"">NO</option>" & vbLf &
            "                            </select>" & vbLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "</fieldset>" & vbCrLf &
            vbCrLf &
            vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<div class=""clear""></div>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "</div>" & vbCrLf &
            vbTab & vbTab & vbTab & "<footer>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & "<div class=""submit_linkizquierda"">" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & "    <input type=""button"" id=""btnguardar"" class=""youtube"" value=""Guardar""/>" & vbCrLf &
            "                        <input type=""button"" id=""btnactualizar"" class=""youtube"" value=""Actualizar"" style=""display:none;""/>" & vbCrLf &
            "                        <input type=""button"" id=""btneliminar"" class=""youtube"" value=""Eliminar"" style=""display:none;"" />" & vbCrLf &
            "                        <input type=""button"" id=""btncancelar"" class=""youtube"" value=""Cancelar"" style=""display:none;""/>" & vbCrLf &
            "                        " & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "</div>" & vbCrLf &
            "                " & vbCrLf &
            "                <div class=""submit_link"">" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & "Busqueda" & vbCrLf &
            "                    <select id=""dropbusqueda"" >" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<option>Seleccione</option>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & "</select>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & "<input type=""button"" id=""btnbuscar"" class=""youtube"" value=""Buscar""/>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "</div>" & vbCrLf &
            vbTab & vbTab & vbTab & "</footer>" & vbCrLf &
            vbTab & vbTab & "</article><!-- end of post new article -->" & vbCrLf &
            vbTab & vbTab & vbCrLf &
            vbTab & vbTab & "<!-- end of styles article -->" & vbCrLf &
            vbTab & vbTab & "<div class=""spacer""></div>" & vbCrLf &
            vbTab & "</section>" & vbCrLf &
            vbCrLf &
            "</form>" & vbCrLf &
            "</body>" & vbCrLf &
            vbCrLf &
            "</html>" & vbCrLf)
        Dim traceData(4) As Object
        traceData(0) = ctrl
        traceData(1) = Nothing
        traceData(2) = 15662
        traceData(3) = 3257
        traceData(4) = True
        Me.__PageInspector_SetTraceData(traceData)
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As privado_partedelcuerpo_aspx)
        Me.InitializeCulture()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.__BuildControl__control2())
        parser.AddParsedSubObject(Me.__BuildControlusuario())
        parser.AddParsedSubObject(Me.__BuildControl__control3())
        parser.AddParsedSubObject(Me.__BuildControl__control4())
        parser.AddParsedSubObject(Me.__BuildControl__control6())
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1856785679
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
