Imports System.Net.Http
Imports System.Text
Imports System.Text.Json
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome
Imports OpenQA.Selenium.Support.UI
Imports Xunit

' Pruebas por HTTP contra el sitio que start.sh sirve (EMPRESA_URL), como lo llaman el navegador y el script de la pagina,
' y en la pagina misma con chromium sin ventana (paquetes chromium y chromium-driver de Debian).
Public Class EmpresaTests
    ''' <summary>
    ''' Every test shares this client; its base address comes from EMPRESA_URL or a local default,
    ''' and the relative paths below resolve against it.
    ''' </summary>
    Private Shared ReadOnly Cliente As New HttpClient With {.BaseAddress = New Uri(If(Environment.GetEnvironmentVariable("EMPRESA_URL"), "http://127.0.0.1:8090/"))}

    Private Shared Function Llamar(metodo As String, datos As String) As JsonElement
        ' Posts the JSON body to the asmx method and blocks on the result; a non-success status
        ' fails the test before any parsing.
        Dim respuesta = Cliente.PostAsync("WSEmpresa.asmx/" & metodo, New StringContent(datos, Encoding.UTF8, "application/json")).Result
        respuesta.EnsureSuccessStatusCode()
        ' Returns the array under d, so callers index rows directly, for example d(0) for the
        ' first result.
        Return JsonDocument.Parse(respuesta.Content.ReadAsStringAsync().Result).RootElement.GetProperty("d")
    End Function

    Private Shared Function Campos(nombre As String, telefono As String) As String
        ' Builds the inner part of a JSON object with unquoted keys and no braces, so callers can
        ' wrap it or append idempresa; values are pasted without escaping, so nombre and telefono
        ' must hold no quotes or backslashes.
        Return "nombre: """ & nombre & """, telefono: """ & telefono & """, fax: ""555-0002"", direccion: ""Calle 1"", correo: ""info@clinica.com"", eslogan: ""Salud"""
    End Function

    Private Shared Function Guardar(nombre As String) As Integer
        ' Relies on the insert answering with the new row, whose idempresa becomes the key for
        ' later calls.
        Dim d = Llamar("Empresa", "{" & Campos(nombre, "555-0001") & "}")
        Assert.Equal(nombre, d(0).GetProperty("nombre").GetString())
        Assert.DoesNotContain("ERROR", d(0).GetProperty("mensaje").GetString())
        Return d(0).GetProperty("idempresa").GetInt32()
    End Function

    Private Shared Function Mensaje(metodo As String, datos As String) As String
        Return Llamar(metodo, datos)(0).GetProperty("mensaje").GetString()
    End Function

    Private Shared Function Lista() As Dictionary(Of Integer, String)
        Return Llamar("EmpresaDatos", "{}").EnumerateArray().ToDictionary(Function(e) e.GetProperty("idempresa").GetInt32(), Function(e) e.GetProperty("nombre").GetString())
    End Function

    Private Shared Function Eliminar(id As Integer) As String
        ' The id goes as a quoted value, the same form this file uses for EmpresaBuscar and
        ' EmpresaActualizar.
        Return Mensaje("EmpresaEliminar", "{idempresa: """ & id & """}")
    End Function

    ' Busca la empresa y compara sus seis campos con los que Campos(nombre, telefono) envia.
    Private Shared Sub AssertCampos(id As Integer, nombre As String, telefono As String)
        Dim empresa = Llamar("EmpresaBuscar", "{idempresa: """ & id & """}")(0)
        Assert.Equal(nombre, empresa.GetProperty("nombre").GetString())
        Assert.Equal(telefono, empresa.GetProperty("telefono").GetString())
        Assert.Equal("555-0002", empresa.GetProperty("fax").GetString())
        Assert.Equal("Calle 1", empresa.GetProperty("direccion").GetString())
        Assert.Equal("info@clinica.com", empresa.GetProperty("correo").GetString())
        Assert.Equal("Salud", empresa.GetProperty("eslogan").GetString())
    End Sub

    Private Shared Function AbrirPagina() As ChromeDriver
        Dim opciones As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        opciones.AddArguments("--headless", "--no-sandbox")
        ' The browser and the driver come from fixed paths under /usr/bin, so both must be
        ' installed there.
        Dim navegador As New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), opciones)
        navegador.Navigate().GoToUrl(New Uri(Cliente.BaseAddress, "privado/empresa.aspx"))
        Return navegador
    End Function

    ' Espera el aviso de la pagina (Sexy.info o Sexy.error), lo acepta y devuelve su texto.
    Private Shared Function Aviso(navegador As ChromeDriver) As String
        Dim espera As New WebDriverWait(navegador, TimeSpan.FromSeconds(10))
        ' Without ignoring NoAlertPresentException, a poll made before the alert appears would end
        ' the wait; with it, polling goes on for up to 10 seconds.
        espera.IgnoreExceptionTypes(GetType(NoAlertPresentException))
        Dim alerta = espera.Until(Function(d) d.SwitchTo().Alert())
        Dim texto = alerta.Text
        alerta.Accept()
        Return texto
    End Function

    <Fact>
    Public Sub LaPaginaAbreConSuFormularioYSusScripts()
        Dim pagina = Cliente.GetStringAsync("privado/empresa.aspx").Result
        ' Checks the element ids the browser tests use, plus the usuario span that the code-behind
        ' fills.
        For Each parte In {"id=""txtnombre""", "id=""dropbusqueda""", "id=""btnguardar""", "<span id=""usuario"""}
            Assert.Contains(parte, pagina)
        Next
        For Each script In {"js/jquery-1.5.2.min.js", "js/sexyalertbox.v1.2.jquery.js"}
            Assert.Equal(Net.HttpStatusCode.OK, Cliente.GetAsync(script).Result.StatusCode)
        Next
    End Sub

    <Fact>
    Public Sub GuardarAgregaALaListaConElIdRespondido()
        Dim nombre = "Clinica " & Guid.NewGuid().ToString()
        ' Two saves check that each returned id maps to its own name in the list.
        Dim id1 = Guardar(nombre & " 1"), id2 = Guardar(nombre & " 2")
        Dim datos = Lista()
        Assert.Equal(nombre & " 1", datos(id1))
        Assert.Equal(nombre & " 2", datos(id2))
        Eliminar(id1)
        Eliminar(id2)
    End Sub

    <Fact>
    Public Sub GuardarEnLaPaginaAceptaComillasYBarras()
        ' Quotes and a backslash test that the page sends the text intact; the Guid keeps the name
        ' unique so that Single below finds exactly one row.
        Dim nombre = "Clinica ""Sol"" \ " & Guid.NewGuid().ToString()
        Using navegador = AbrirPagina()
            navegador.FindElement(By.Id("txtnombre")).SendKeys(nombre)
            navegador.FindElement(By.Id("btnguardar")).Click()
            ' EndsWith allows the alert to carry text before the service message.
            Assert.EndsWith("Datos guardados correctamente", Aviso(navegador))
        End Using
        ' Cleanup goes by name because the test does not know the new id here; Single throws on
        ' zero or several matches.
        Eliminar(Lista().Single(Function(e) e.Value = nombre).Key)
    End Sub

    <Fact>
    Public Sub BuscarRespondeLosCamposGuardados()
        Dim id = Guardar("Clinica Buscar")
        AssertCampos(id, "Clinica Buscar", "555-0001")
        Eliminar(id)
    End Sub

    <Fact>
    Public Sub ActualizarCambiaLaEmpresa()
        Dim id = Guardar("Clinica Antes")
        Assert.DoesNotContain("ERROR", Mensaje("EmpresaActualizar", "{" & Campos("Clinica Despues", "555-0009") & ", idempresa: """ & id & """}"))
        AssertCampos(id, "Clinica Despues", "555-0009")
        Eliminar(id)
    End Sub

    <Fact>
    Public Sub ActualizarEnLaPaginaAceptaComillasYBarras()
        Dim id = Guardar("Clinica Pagina")
        Using navegador = AbrirPagina()
            Dim espera As New WebDriverWait(navegador, TimeSpan.FromSeconds(10))
            Dim opcion = By.CssSelector("#dropbusqueda option[value='" & id & "']")
            ' Waits until the page script has filled the dropdown with the option for this id.
            espera.Until(Function(d) d.FindElements(opcion).Count = 1)
            navegador.FindElement(opcion).Click()
            navegador.FindElement(By.Id("btnbuscar")).Click()
            ' Waits for the update button to become visible after the search, before typing.
            espera.Until(Function(d) d.FindElement(By.Id("btnactualizar")).Displayed)
            ' SendKeys appends to the loaded name "Clinica Pagina", giving "Clinica Pagina "Sol"
            ' \" as checked below, while the other fields keep the values from Guardar.
            navegador.FindElement(By.Id("txtnombre")).SendKeys(" ""Sol"" \")
            navegador.FindElement(By.Id("btnactualizar")).Click()
            Assert.EndsWith("Datos actualizados correctamente", Aviso(navegador))
        End Using
        AssertCampos(id, "Clinica Pagina ""Sol"" \", "555-0001")
        Eliminar(id)
    End Sub

    <Fact>
    Public Sub EliminarLaQuitaDeLaLista()
        Dim id = Guardar("Clinica Eliminar")
        ' Checks that the delete reports no error and that the id no longer appears in
        ' EmpresaDatos.
        Assert.DoesNotContain("ERROR", Eliminar(id))
        Assert.False(Lista().ContainsKey(id))
    End Sub

    <Fact>
    Public Sub GuardarSinNombreRespondeError()
        ' A null nombre must make the service answer with its ERROR message instead of saving.
        Assert.StartsWith("ERROR", Mensaje("Empresa", "{nombre: null, telefono: """", fax: """", direccion: """", correo: """", eslogan: """"}"))
    End Sub
End Class
