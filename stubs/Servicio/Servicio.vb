' Stand-in for the member (abonado) SOAP service that Servicio.Service1 calls. It answers the
' five SOAP 1.1 document/literal operations of http://tempuri.org/ that the program uses, over
' System.Net.HttpListener, on the URL in src/app.config or the one given after the file.
' Its data is a text file of members, one a line: code;installation;name;card (or nothing).
' The file is read at start and written back whenever a card changes. The password is not
' checked.
'   mono Servicio.exe abonados.txt [http://localhost:8089/Service1.asmx]
Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Security
Imports System.Text
Imports System.Xml

Module Servicio

    Const NS_SOAP As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Const NS_TEMPURI As String = "http://tempuri.org/"

    Private m_sFichero As String
    ''' <summary>
    ''' One array a member: code, installation, name, card.
    ''' </summary>
    Private m_lAbonados As New List(Of String())

    Sub Main(ByVal args() As String)
        Dim sUrl As String
        Dim oListener As New HttpListener()

        m_sFichero = args(0)
        If args.Length > 1 Then
            sUrl = args(1)
        Else
            Dim oSection As ClientSettingsSection = CType(ConfigurationManager.GetSection("applicationSettings/prCALRAZO13Mv2.My.MySettings"), ClientSettingsSection)
            sUrl = oSection.Settings.Get("prCALRAZO13Mv2_servicio_Service1").Value.ValueXml.InnerText
        End If
        For Each sLinea As String In File.ReadAllLines(m_sFichero, Encoding.UTF8)
            If Trim(sLinea) <> "" Then
                Dim arrCampos() As String = Split(sLinea, ";")
                ReDim Preserve arrCampos(3)
                m_lAbonados.Add(arrCampos)
            End If
        Next

        oListener.Prefixes.Add(New Uri(sUrl).GetLeftPart(UriPartial.Authority) & "/")
        oListener.Start()
        Console.WriteLine("Servicio de abonados en " & sUrl)
        Do
            Atender(oListener.GetContext())
        Loop
    End Sub

    ''' <summary>
    ''' Answers one request: the operation is the element inside the SOAP body, and its
    ''' parameters are the elements inside that.
    ''' </summary>
    Private Sub Atender(ByVal oContexto As HttpListenerContext)
        Dim oDoc As New XmlDocument()
        Dim oNs As New XmlNamespaceManager(oDoc.NameTable)
        Dim oOp As XmlElement
        Dim arrAbonado() As String

        Try
            oDoc.Load(oContexto.Request.InputStream)
            oNs.AddNamespace("soap", NS_SOAP)
            oOp = CType(oDoc.SelectSingleNode("/soap:Envelope/soap:Body/*", oNs), XmlElement)
            Select Case oOp.LocalName
                Case "consultarAbonado"
                    Responder(oContexto, oOp.LocalName, Abonado(oOp)(2))
                Case "ComprobarAbonadoTieneTarjetaAsignada"
                    arrAbonado = Buscar(Parametro(oOp, "codabonado"), Parametro(oOp, "codInstalacion"))
                    Responder(oContexto, oOp.LocalName, LCase(CStr(arrAbonado IsNot Nothing AndAlso arrAbonado(3) <> "")))
                Case "ComprobarTarjeta"
                    Responder(oContexto, oOp.LocalName, LCase(CStr(Titular(Parametro(oOp, "codtarjeta")) IsNot Nothing)))
                Case "borrarCodTarjeta"
                    arrAbonado = Titular(Parametro(oOp, "codtarjeta"))
                    If arrAbonado Is Nothing Then
                        Responder(oContexto, oOp.LocalName, "La tarjeta " & Parametro(oOp, "codtarjeta") & " no está asignada a ningún abonado")
                    Else
                        arrAbonado(3) = ""
                        Guardar()
                        Responder(oContexto, oOp.LocalName, "")
                    End If
                Case "grabarTarjeta"
                    arrAbonado = Abonado(oOp)
                    arrAbonado(3) = Parametro(oOp, "codTarjeta")
                    Guardar()
                    Responder(oContexto, oOp.LocalName, "")
                Case Else
                    Throw New Exception("Operación desconocida: " & oOp.LocalName)
            End Select
        Catch ex As Exception
            Enviar(oContexto, 500, "<soap:Fault><faultcode>soap:Server</faultcode><faultstring>" & SecurityElement.Escape(ex.Message) & "</faultstring></soap:Fault>")
        End Try
    End Sub

    Private Function Parametro(ByVal oOp As XmlElement, ByVal sNombre As String) As String
        Return oOp.Item(sNombre, NS_TEMPURI).InnerText
    End Function

    Private Function Buscar(ByVal sCodigo As String, ByVal sInstalacion As String) As String()
        For Each arrAbonado As String() In m_lAbonados
            If Val(arrAbonado(0)) = Val(sCodigo) And Val(arrAbonado(1)) = Val(sInstalacion) Then Return arrAbonado
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The member named by codigo and codInstalacion; there being none is a fault.
    ''' </summary>
    Private Function Abonado(ByVal oOp As XmlElement) As String()
        Dim arrAbonado() As String = Buscar(Parametro(oOp, "codigo"), Parametro(oOp, "codInstalacion"))
        If arrAbonado Is Nothing Then
            Throw New Exception("No existe el abonado " & Parametro(oOp, "codigo") & " en la instalación " & Parametro(oOp, "codInstalacion"))
        End If
        Return arrAbonado
    End Function

    Private Function Titular(ByVal sTarjeta As String) As String()
        For Each arrAbonado As String() In m_lAbonados
            If arrAbonado(3) <> "" And StrComp(arrAbonado(3), sTarjeta, CompareMethod.Text) = 0 Then Return arrAbonado
        Next
        Return Nothing
    End Function

    Private Sub Guardar()
        Dim lLineas As New List(Of String)
        For Each arrAbonado As String() In m_lAbonados
            lLineas.Add(Join(arrAbonado, ";"))
        Next
        File.WriteAllLines(m_sFichero, lLineas, New UTF8Encoding(False))
    End Sub

    Private Sub Responder(ByVal oContexto As HttpListenerContext, ByVal sOp As String, ByVal sResultado As String)
        Enviar(oContexto, 200, "<" & sOp & "Response xmlns=""" & NS_TEMPURI & """><" & sOp & "Result>" & SecurityElement.Escape(sResultado) & "</" & sOp & "Result></" & sOp & "Response>")
    End Sub

    Private Sub Enviar(ByVal oContexto As HttpListenerContext, ByVal iEstado As Integer, ByVal sCuerpo As String)
        Dim arrBytes() As Byte = Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""" & NS_SOAP & """><soap:Body>" & sCuerpo & "</soap:Body></soap:Envelope>")
        oContexto.Response.StatusCode = iEstado
        oContexto.Response.ContentType = "text/xml; charset=utf-8"
        oContexto.Response.ContentLength64 = arrBytes.Length
        oContexto.Response.OutputStream.Write(arrBytes, 0, arrBytes.Length)
        oContexto.Response.Close()
    End Sub

End Module
