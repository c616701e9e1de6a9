Option Strict On
Option Explicit On


Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class privado_empresa_aspx
    Inherits Global.privado_empresa

    Private Shared __initialized As Boolean
    Private Shared __fileDependencies As Object
    Private Shared __PageInspector_SetTraceDataMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("SetTraceData")

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/privado/empresa.aspx"
        If Not __initialized Then
            Dim dependencies(1) As String
            dependencies(0) = "~/privado/empresa.aspx"
            dependencies(1) = "~/privado/empresa.aspx.vb"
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
    Private Function __BuildControl__control2() As System.Web.UI.LiteralControl
        Dim literal As New System.Web.UI.LiteralControl(vbCrLf & vbCrLf &
            "<!doctype html>" & vbCrLf &
            "<html lang=""en"">" & vbCrLf &
            vbCrLf &
            "<head>" & vbCrLf &
            vbTab & "<meta charset=""utf-8""/>" & vbCrLf &
            vbTab & "<title> VIDA * SANA Online</title>" & vbCrLf &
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
            vbTab & "    $(document).ready(function () {" & vbCrLf &
            vbCrLf &
            vbTab & "        //FUNCION UTILIZADA PARA OCULTAR BOTON ACTUALIZAR,ELIMINAR,CANCELAR Y PARA MOSTRAR EL BOTON GUARDAR, LIMPIAR FORMULARIO Y FOCO A UN TEXTO" & vbCrLf &
            vbTab & "        function inicializa() {" & vbCrLf &
            vbTab & "            document.getElementById('btnguardar').style.display = '';" & vbCrLf &
            vbTab & "            document.getElementById('btnactualizar').style.display = 'none';" & vbCrLf &
            vbTab & "            document.getElementById('btneliminar').style.display = 'none';" & vbCrLf &
            vbTab & "            document.getElementById('btncancelar').style.display = 'none';" & vbCrLf &
            vbTab & "            document.getElementById(""formulario"").reset();" & vbCrLf &
            vbTab & "            document.getElementById('txtnombre').focus();" & vbCrLf &
            vbTab & "        }" & vbCrLf &
            vbCrLf &
            vbTab & "        //FUNCION PARA MOSTRAR LAS EMPRESAS EN EL DROP DOWN" & vbCrLf &
            vbTab & "        $(document).ready(function () {" & vbCrLf &
            vbTab & "            $.ajax({" & vbCrLf &
            vbTab & "                type: ""POST""," & vbCrLf &
            vbTab & "                url: ""../WSEmpresa.asmx/EmpresaDatos""," & vbCrLf &
            vbTab & "                data: ""{}""," & vbCrLf &
            vbTab & "                contentType: ""application/json; charset=utf-8""," & vbCrLf &
            vbTab & "                dataType: ""json""," & vbCrLf &
            vbTab & "                success: datossi," & vbCrLf &
            vbTab & "                error: datosno" & vbCrLf &
            vbTab & "            });" & vbCrLf &
            vbTab & "        });" & vbCrLf &
            vbCrLf &
            vbTab & "        function datossi(msg) {" & vbCrLf &
            vbTab & "            $(""#dropbusqueda"").html("""");" & vbCrLf &
            vbTab & "            $.each(msg.d, function () {" & vbCrLf &
            vbTab & "                $(""#dropbusqueda"").append($(""<option></option>"").attr(""value"", this.idempresa).text(this.nombre))" & vbCrLf &
            vbTab & "            });" & vbCrLf &
            vbTab & "        }" & vbCrLf &
            vbCrLf &
            vbTab & "        function datosno(msg) {" & vbCrLf &
            vbTab & "            Sexy.error(""<h1>Control Medico Web</h1><p>"" + msg.responseText + ""</p>"");" & vbCrLf &
            vbTab & "        }" & vbCrLf &
            vbCrLf &
            vbTab & "        //When page loads..." & vbCrLf &
            vbTab & "        $("".tab_content"").hide(); //Hide all content" & vbCrLf &
            vbTab & "        $(""ul.tabs li:first"").addClass(""active"").show(); //Activate first tab" & vbCrLf &
            vbTab & "        $("".tab_content:first"").show(); //Show first tab content" & vbCrLf &
            vbCrLf &
            vbTab & "        //On Click Event" & vbCrLf &
            vbTab & "        $(""ul.tabs li"").click(function () {" & vbCrLf &
            vbCrLf &
            vbTab & "            $(""ul.tabs li"").removeClass(""active""); //Remove any ""active"" class" & vbCrLf &
            vbTab & "            $(this).addClass(""active""); //Add ""active"" class to selected tab" & vbCrLf &
            vbTab & "            $("".tab_content"").hide(); //Hide all tab content" & vbCrLf &
            vbCrLf &
            vbTab & "            var activeTab = $(this).find(""a"").attr(""href""); //Find the href attribute value to identify the active tab + content" & vbCrLf &
            vbTab & "            $(activeTab).fadeIn(); //Fade in the active ID content" & vbCrLf &
            vbTab & "            return false;" & vbCrLf &
            vbTab & "        });" & vbCrLf &
            vbTab & "        //BOTON GUARDAR EMPRESA" & vbCrLf &
            vbTab & "        $('#btnbuscar').click(function () {" & vbCrLf &
            vbTab & "            var idempresa = document.getElementById('dropbusqueda').value;" & vbCrLf &
            vbTab & "            $.ajax({" & vbCrLf &
            vbTab & "                type: ""POST""," & vbCrLf &
            vbTab & "                url: ""../WSEmpresa.asmx/EmpresaBuscar""," & vbCrLf &
            vbTab & "                data: '{idempresa: ""' + idempresa + '""}'," & vbCrLf &
            vbTab & "                contentType: ""application/json; charset=utf-8""," & vbCrLf &
            vbTab & "                dataType: ""json""," & vbCrLf &
            vbTab & "                success: buscarsi," & vbCrLf &
            vbTab & "                error: buscarno" & vbCrLf &
            vbTab & "            });" & vbCrLf &
            vbCrLf &
            vbTab & "        });" & vbCrLf &
            vbCrLf &
            vbTab & "        function buscarsi(msg) {" & vbCrLf &
            vbTab & "            $.each(msg.d, function () {" & vbCrLf &
            vbTab & "                document.getElementById('txtnombre').value = this.nombre;" & vbCrLf &
            vbTab & "                document.getElementById('txttelefono').value = this.telefono;" & vbCrLf &
            vbTab & "                document.getElementById('txtfax').value = this.fax;" & vbCrLf &
            vbTab & "                document.getElementById('txtdireccion').value = this.direccion;" & vbCrLf &
            vbTab & "                document.getElementById('txtcorreo').value = this.correo;" & vbCrLf &
            vbTab & "                document.getElementById('txteslogan').value = this.eslogan;" & vbCrLf &
            vbTab & "                document.getElementById('btnactualizar').style.display = '';" & vbCrLf &
            vbTab & "                document.getElementById('btneliminar').style.display = '';" & vbCrLf &
            vbTab & "                document.getElementById('btncancelar').style.display = '';" & vbCrLf &
            vbTab & "                document.getElementById('btnguardar').style.display = 'none';" & vbCrLf &
            vbTab & "            });" & vbCrLf &
            vbTab & "        }" & vbCrLf &
            vbTab & "        function buscarno(msg) {" & vbCrLf &
            vbTab & "            Sexy.error(""<h1>Control Medico Web</h1><p>"" + msg.responseText + ""</p>"");" & vbCrLf &
            vbTab & "        }" & vbCrLf &
            vbCrLf &
            vbTab & "        //BOTON BUSCAR GUARDAR EMPRESA" & vbCrLf &
            vbTab & "        $('#btnguardar').click(function () {" & vbCrLf &
            vbTab & "            var nombre = document.getElementById('txtnombre').value;" & vbCrLf &
            vbTab & "            var telefono = document.getElementById('txttelefono').value;" & vbCrLf &
            vbTab & "            var fax = document.getElementById('txtfax').value;" & vbCrLf &
            vbTab & "            var direccion = document.getElementById('txtdireccion').value;" & vbCrLf &
            vbTab & "            var correo = document.getElementById('txtcorreo').value;" & vbCrLf &
            vbTab & "            var eslogan = document.getElementById('txteslogan').value;" & vbCrLf &
            vbCrLf &
            vbTab & "            if (!nombre)" & vbCrLf &
            vbTab & "                Sexy.error(""<h1>Control Medico Web</h1><br/><p> Ingrese el nombre de la empresa </p>"");" & vbCrLf &
            vbTab & "            else {" & vbCrLf &
            vbTab & "                $.ajax({" & vbCrLf &
            vbTab & "                    type: ""POST""," & vbCrLf &
            vbTab & "                    url: ""../WSEmpresa.asmx/Empresa""," & vbCrLf &
            vbTab & "                    data: JSON.stringify({nombre: nombre, telefono: telefono, fax: fax, direccion: direccion, correo: correo, eslogan: eslogan})," & vbCrLf &
            vbTab & "                    contentType: ""application/json; charset=utf-8""," & vbCrLf &
            vbTab & "                    dataType: ""json""," & vbCrLf &
            vbTab & "                    success: guardarsi," & vbCrLf &
            vbTab & "                    error: guardarno" & vbCrLf &
            vbTab & "                });" & vbCrLf &
            vbTab & "            }" & vbCrLf &
            vbTab & "        });" & vbCrLf &
            vbCrLf &
            vbTab & "        function guardarsi(msg) {" & vbCrLf &
            vbTab & "            $.each(msg.d, function () {" & vbCrLf &
            vbTab & "                var mensaje = this.mensaje;" & vbCrLf &
            vbTab & "                if (mensaje.substring(0, 5) == ""ERROR"")" & vbCrLf &
            vbTab & "                    Sexy.error(""<h1>Control Medico Web</h1><br/><p>"" + mensaje + ""</p>"");" & vbCrLf &
            vbTab & "                else {" & vbCrLf &
            vbTab & "                    Sexy.info(""<h1>Control Medico Web</h1><br/><p>"" + mensaje + ""</p>"");" & vbCrLf &
            vbTab & "                    $(""#dropbusqueda"").append($(""<option></option>"").attr(""value"", this.idempresa).text(this.nombre));" & vbCrLf &
            vbTab & "                    document.getElementById('formulario').reset();" & vbCrLf &
            vbTab & "                    document.getElementById('txtnombre').focus();" & vbCrLf &
            vbTab & "                }" & vbCrLf &
            vbTab & "            });" & vbCrLf &
            vbTab & "        }" & vbCrLf &
            vbCrLf &
            vbTab & "        function guardarno(msg) {" & vbCrLf &
            vbTab & "            Sexy.error(""<h1>Control Medico Web</h1><p>"" + msg.responseText + ""</p>"");" & vbCrLf &
            vbTab & "        }" & vbCrLf &
            vbCrLf &
            vbTab & "        //BOTON ACTUALIZAR LA EMPRESA SELECCIONADA" & vbCrLf &
            vbTab & "        $('#btnactualizar').click(function () {" & vbCrLf &
            vbTab & "            var idempresa = document.getElementById('dropbusqueda').value;" & vbCrLf &
            vbTab & "            var nombre = document.getElementById('txtnombre').value;" & vbCrLf &
            vbTab & "            var telefono = document.getElementById('txttelefono').value;" & vbCrLf &
            vbTab & "            var fax = document.getElementById('txtfax').value;" & vbCrLf &
            vbTab & "            var direccion = document.getElementById('txtdireccion').value;" & vbCrLf &
            vbTab & "            var correo = document.getElementById('txtcorreo').value;" & vbCrLf &
            vbTab & "            var eslogan = document.getElementById('txteslogan').value;" & vbCrLf &
            vbCrLf &
            vbTab & "            $.ajax({" & vbCrLf &
            vbTab & "                type: ""POST""," & vbCrLf &
            vbTab & "                url: ""../WSEmpresa.asmx/EmpresaActualizar""," & vbCrLf &
            vbTab & "                data: JSON.stringify({nombre: nombre, telefono: telefono, fax: fax, direccion: direccion, correo: correo, eslogan: eslogan, idempresa: idempresa})," & vbCrLf &
            vbTab & "                contentType: ""application/json; charset=utf-8""," & vbCrLf &
            vbTab & "                dataType: ""json""," & vbCrLf &
            vbTab & "                success: actualizasi," & vbCrLf &
            vbTab & "                error: actualizano" & vbCrLf &
            vbTab & "            });" & vbCrLf &
            vbCrLf &
            vbTab & "        });" & vbCrLf &
            vbCrLf &
            vbTab & "        function actualizasi(msg) {" & vbCrLf &
            vbTab & "            $.each(msg.d, function () {" & vbCrLf &
            vbTab & "                var mensaje = this.mensaje;" & vbCrLf &
            vbTab & "                if (mensaje.substring(0, 5) == ""ERROR"")" & vbCrLf &
            vbTab & "                    Sexy.error(""<h1>Control Medico Web</h1><br/><p>"" + mensaje + ""</p>"");" & vbCrLf &
            vbTab & "                else {" & vbCrLf &
            vbTab & "                    Sexy.info(""<h1>Control Medico Web</h1><br/><p>"" + mensaje + ""</p>"");" & vbCrLf &
            vbTab & "                    var posicion = document.getElementById('dropbusqueda').selectedIndex;" & vbCrLf &
            vbTab & "                    document.getElementById('dropbusqueda').options[posicion].text = document.getElementById('txtnombre').value;" & vbCrLf &
            vbTab & "                    inicializa();" & vbCrLf &
            vbTab & "                }" & vbCrLf &
            vbTab & "            });" & vbCrLf &
            vbTab & "            // select2.options[i].text = vector[i];" & vbCrLf &
            vbCrLf &
            vbTab & "        }" & vbCrLf &
            vbTab & "        function actualizano(msg) {" & vbCrLf &
            vbTab & "            Sexy.error(""<h1>Control Medico Web</h1><p>"" + msg.responseText + ""</p>"");" & vbCrLf &
            vbTab & "        }" & vbCrLf &
            vbCrLf &
            vbTab & "        //BOTON ELIMINAR LA EMPRESA SELECCIONADA" & vbCrLf &
            vbTab & "        $('#btneliminar').click(function () {" & vbCrLf &
            vbCrLf &
            vbTab & "            Sexy.confirm('<h1>Advertencia</h1><p>¿Deseas Eliminar el registro seleccionado?</p><p>Pulsa ""Ok"" para continuar, o pulsa ""Cancelar"" para salir.</p>', { onComplete:" & vbCrLf &
            "             function (returnvalue) {" & vbCrLf &
            "                 if (returnvalue) {" & vbCrLf &
            "                     var idempresa = document.getElementById('dropbusqueda').value;" & vbCrLf &
            "                     $.ajax({" & vbCrLf &
            "                         type: ""POST""," & vbCrLf &
            "                         url: ""../WSEmpresa.asmx/EmpresaEliminar""," & vbCrLf &
            "                         data: '{idempresa: ""' + idempresa + '""}'," & vbCrLf &
            "                         contentType: ""application/json; charset=utf-8""," & vbCrLf &
            "                         dataType: ""json""," & vbCrLf &
            "                         success: eliminasi," & vbCrLf &
            "                         error: eliminano" & vbCrLf &
            "                     });" & vbCrLf &
            "                 }" & vbCrLf &
            "             }" & vbCrLf &
            vbTab & "            });" & vbCrLf &
            vbTab & "        });" & vbCrLf &
            vbCrLf &
            vbTab & "        function eliminasi(msg) {" & vbCrLf &
            vbTab & "            $.each(msg.d, function () {" & vbCrLf &
            vbTab & "                var mensaje = this.mensaje;" & vbCrLf &
            vbTab & "                if (mensaje.substring(0, 5) == ""ERROR"")" & vbCrLf &
            vbTab & "                    Sexy.error(""<h1>Control Medico Web</h1><br/><p>"" + mensaje + ""</p>"");" & vbCrLf &
            vbTab & "                else {" & vbCrLf &
            vbTab & "                    Sexy.info(""<h1>Control Medico Web</h1><br/><p> Dato eliminado correctamente </p>"");" & vbCrLf &
            vbTab & "                    var posicion = document.getElementById('dropbusqueda').selectedIndex;" & vbCrLf &
            vbTab & "                    document.getElementById('dropbusqueda').remove(posicion);" & vbCrLf &
            vbTab & "                    inicializa();" & vbCrLf &
            vbTab & "                }" & vbCrLf &
            vbTab & "            });" & vbCrLf &
            vbTab & "        }" & vbCrLf &
            vbTab & "        function eliminano(msg) {" & vbCrLf &
            vbTab & "            Sexy.error(""<h1>Control Medico Web</h1><p>"" + msg.responseText + ""</p>"");" & vbCrLf &
            vbTab & "        }" & vbCrLf &
            vbCrLf &
            vbTab & "        //BOTON CANCELAR OPERACION ACTUALIZAR O ELIMINAR" & vbCrLf &
            vbTab & "        $('#btncancelar').click(function () {" & vbCrLf &
            vbTab & "            inicializa();" & vbCrLf &
            vbTab & "        });" & vbCrLf &
            vbCrLf &
            vbTab & "    });" & vbCrLf &
            vbCrLf &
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
            vbTab & vbTab & vbTab & "<h1 class=""site_title""><a href=""menu.aspx"">VIDA * SANA Online</a></h1>" & vbCrLf &
            vbTab & vbTab & vbTab & "<h2 class=""section_title"">VIDA * SANA</h2><div class=""btn_view_site""></div>" & vbCrLf &
            vbTab & vbTab & "</hgroup>" & vbCrLf &
            vbTab & "</header> <!-- end of header bar -->" & vbCrLf &
            vbTab & vbCrLf &
            vbTab & "<section id=""secondary_bar"">" & vbCrLf &
            vbTab & vbTab & "<div class=""user"">" & vbCrLf &
            vbTab & vbTab & vbTab & "<p>Usuario Conectado: ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 103, 11279, True})
        Return literal
    End Function

    Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As System.Reflection.MethodInfo
        Dim helperType As System.Type = System.Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
        If helperType IsNot Nothing Then
            Return helperType.GetMethod(helperName)
        End If
        Return Nothing
    End Function

    Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
        If __PageInspector_SetTraceDataMethod IsNot Nothing Then
            __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlusuario() As System.Web.UI.WebControls.Label
        Dim label As New System.Web.UI.WebControls.Label()
        usuario = label
        label.ApplyStyleSheetSkin(Me)
        label.Text = ""
        CType(label, System.Web.UI.IAttributeAccessor).SetAttribute("style", "text-transform:uppercase;color:#04B404;text-shadow: 1px 1px white; font-weight:bolder;")
        label.ID = "usuario"
        Me.__PageInspector_SetTraceData(New Object() {label, Nothing, 11382, 154, False})
        Return label
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As System.Web.UI.LiteralControl
        Dim literal As New System.Web.UI.LiteralControl("</p>" & vbCrLf &
            vbTab & vbTab & vbTab & "<!-- <a class=""logout_user"" href=""#"" title=""Logout"">Logout</a> -->" & vbCrLf &
            vbTab & vbTab & "</div>" & vbCrLf &
            vbTab & vbTab & "<div class=""breadcrumbs_container"">" & vbCrLf &
            vbTab & vbTab & vbTab & "<article class=""breadcrumbs""><a href=""menu.aspx"">VIDA * SANA Online</a> <div class=""breadcrumb_divider""></div> <a class=""current"">Web</a></article>" & vbCrLf &
            vbTab & vbTab & "</div>" & vbCrLf &
            vbTab & "</section><!-- end of secondary bar -->" & vbCrLf &
            vbTab & vbCrLf &
            vbTab & "<aside id=""sidebar"" class=""column"">" & vbCrLf &
            vbCrLf &
            "            <h3>PACIENTES</h3>" & vbLf &
            vbTab & vbTab & "<ul class=""toggle"">" & vbLf &
            "            <li class=""icn_new_article""><a href=""pacienteconsulta.aspx"">Consulta</a></li>" & vbLf &
            vbTab & vbTab & vbTab & "<li class=""icn_edit_article""><a href=""paciente.aspx"" >Paciente</a></li>" & vbLf &
            vbTab & vbTab & vbTab & "<li class=""icn_categories""><a  href=""pacientehistorial.aspx"">Historial</a></li>" & vbLf &
            vbTab & vbTab & "</ul>" & vbLf &
            "        <h3>MEDICAMENTOS</h3>" & vbLf &
            vbTab & vbTab & "<ul class=""toggle"">" & vbLf &
            "            <li class=""icn_folder""><a href=""ingresomedicina.aspx"">Compra de medicamento</a></li>" & vbLf &
            "            " & vbLf &
            vbTab & vbTab & "</ul>" & vbLf &
            vbTab & vbTab & "<h3>DATOS DE CONSULTA</h3>" & vbLf &
            vbTab & vbTab & "<ul class=""toggle"">" & vbLf &
            vbTab & vbTab & vbTab & "<li class=""icn_folder""><a href=""tratamiento.aspx"">Tratamientos</a></li>" & vbLf &
            vbTab & vbTab & vbTab & "<li class=""icn_folder""><a href=""sintoma.aspx"">Sintomas</a></li>" & vbLf &
            "            <li class=""icn_folder""><a href=""partedelcuerpo.aspx"">Partes del cuerpo</a></li>" & vbLf &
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
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 11536, 1653, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As System.Web.UI.LiteralControl
        Dim literal As New System.Web.UI.LiteralControl("Datos Clinica")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 13227, 13, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As System.Web.UI.HtmlControls.HtmlAnchor
        Dim anchor As New System.Web.UI.HtmlControls.HtmlAnchor()
        anchor.HRef = "empresa.aspx"
        Dim parser As System.Web.UI.IParserAccessor = anchor
        parser.AddParsedSubObject(Me.__BuildControl__control5())
        Me.__PageInspector_SetTraceData(New Object() {anchor, Nothing, 13189, 55, False})
        Return anchor
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As System.Web.UI.LiteralControl
        Dim literal As New System.Web.UI.LiteralControl("</li>" & vbLf &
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
            vbTab & vbTab & vbTab & "<header><h3>DATOS CLINICA</h3></header>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & "<div class=""module_content"">" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<fieldset style=""width:48%; float:left; margin-right: 3%;""> <!-- to make two field float next to one another, adjust values accordingly -->" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<label>Nombre COMERCIAL</label>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<input type=""text"" id=""txtnombre"" style=""width:92%;""/>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "</fieldset>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<fieldset style=""width:48%; float:left;""> <!-- to make two field float next to one another, adjust values accordingly -->" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<label>TELEFONO</label>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<input type=""text"" id=""txttelefono"" style=""width:92%;""/>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "</fieldset>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<fieldset style=""width:48%; float:left; margin-right: 3%;""> <!-- to make two field float next to one another, adjust values accordingly -->" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<label>FAX</label>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<input type=""text"" id=""txtfax"" style=""width:92%;""/>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "</fieldset>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<fieldset style=""width:48%; float:left;""> <!-- to make two field float next to one another, adjust values accordingly -->" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<label>Direccion</label>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<input type=""text"" id=""txtdireccion"" style=""width:92%;""/>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "</fieldset>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<fieldset style=""width:48%; float:left; margin-right: 3%;""> <!-- to make two field float next to one another, adjust values accordingly -->" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<label>CORREO</label>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<input type=""text"" id=""txtcorreo"" style=""width:92%;""/>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "</fieldset>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<fieldset style=""width:48%; float:left;""> <!-- to make two field float next to one another, adjust values accordingly -->" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<label>ESLOGAN</label>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "<input type=""text"" id=""txteslogan"" style=""width:92%;""/>" & vbCrLf &
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "</fieldset>&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;&nbsp; <div class=""clear""></div>" & vbCrLf &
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
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbCrLf &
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
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 13244, 3349, True})
        Return literal
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As privado_empresa_aspx)
        Me.InitializeCulture()
        Dim parser As System.Web.UI.IParserAccessor = __ctrl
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
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
