' Reads the installation number from an INI file, looks up an installation's name in Oracle with a
' direct parameterized query, and forwards subscriber and card operations to a SOAP web service.
' Every web-service call goes through one shared proxy and sends the PASSWORD constant as its last
' argument. leer_config must run before Comprobar_Abonado, because that call reads gnINSTALACION.
Imports Oracle.DataAccess.Client

Public Module Accesos
    Public Const PASSWORD As String = "<SERVICE_PASSWORD>"

    Public gnINSTALACION As Int32
    Public gnACTIVIDAD As Int32


    ' conexiones a Oracle para la conexion directa
    Public oradb As String = "Data Source=<DATA_SOURCE>;User Id=<USER_ID>;Password=<DB_PASSWORD>;"

    ''' <summary>
    ''' Created once with the module and reused by every wrapper below, so all calls share its
    ''' settings.
    ''' </summary>
    Dim webService As New prCALRAZO13Mv2.Servicio.Service1()

    Public Sub leer_config()
        Dim miIni As New ini(Application.StartupPath + "\DalteTec.ini")
        Dim instalacion As String

        instalacion = miIni.GetString("Impresoras", "Instalacion", "")
        ' CInt raises an exception unless the Instalacion entry under Impresoras holds a number
        ' within Int32 range.
        gnINSTALACION = CInt(instalacion)

    End Sub
    Public Function Nombre_Instalacion(ByVal CodInstalacion As Byte) As String
        Dim vSql As String
        Dim Conexion As New OracleConnection(oradb)
        Dim cm As OracleCommand
        Dim dr As OracleDataReader

        Conexion.ConnectionString = oradb
        Conexion.Open()

        vSql = "SELECT Nombre FROM INSTALACIONES WHERE CodInstalacion = :CodInstalacion"
        cm = New OracleCommand(vSql, Conexion)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("CodInstalacion", CodInstalacion)
        dr = cm.ExecuteReader
        Try
            ' Only the first row is read; with no match, reading the column raises an exception,
            ' and Finally still closes the reader and the connection.
            dr.Read()

            Return dr("Nombre").ToString
        Finally
            dr.Close()
            Conexion.Close()
        End Try
    End Function

   

    Public Function consultar_Persona(ByRef identificacion As String, ByVal codInstalacion As String) As String
        Return webService.consultarAbonado(CLng(identificacion), CInt(codInstalacion), PASSWORD)
    End Function

    Public Sub actualizar_cod_tarjeta(ByVal codigo As String, ByVal codInstalacion As String, ByRef codtarjeta As String)
        ' The code is converted to Long and then to Int32, so a value beyond Int32 range overflows
        ' here.
        webService.grabarTarjeta(CInt(CLng(codigo)), CInt(codInstalacion), codtarjeta, PASSWORD)
    End Sub

    Public Function Comprobar_tarjeta(ByVal codtarjeta As Object, ByVal instalacion As Object, ByRef codigo As Object) As Boolean
        Return webService.ComprobarTarjeta(CStr(codtarjeta), PASSWORD)
    End Function

    Public Function borrar_codtarjeta(ByRef codtarjeta As String) As String
        Return webService.borrarCodTarjeta(codtarjeta, PASSWORD)
    End Function

    Public Function Comprobar_Abonado(ByVal codabonado As String) As Boolean
        ' The installation comes from the global, not a parameter; it stays 0 until leer_config
        ' sets it.
        Return webService.ComprobarAbonadoTieneTarjetaAsignada(CLng(codabonado), gnINSTALACION, PASSWORD)
    End Function

End Module
