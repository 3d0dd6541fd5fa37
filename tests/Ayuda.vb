Imports System.Diagnostics
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the main form as the program opens it, waiting while its messages
''' run, the events of its controls, and the message boxes it shows.
''' </summary>
Friend Module Ayuda

    ''' <summary>
    ''' Opens the main form as the program does, runs the test on it and closes it. Under
    ''' dotnet test the program's folder (Application.StartupPath, where leer_config looks for
    ''' DalteTec.ini) is the test host's, so the shipped DalteTec.ini is put there first.
    ''' </summary>
    Sub ConFormulario(ByVal pPrueba As Action(Of frmDemoCALRAZO))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DalteTec.ini"), Path.Combine(Application.StartupPath, "DalteTec.ini"), True)
        Dim oForm As New frmDemoCALRAZO()
        Try
            oForm.Show()
            Application.DoEvents()
            pPrueba(oForm)
        Finally
            oForm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Lets the form's messages run until the condition holds or the time is up.
    ''' </summary>
    Function Esperar(ByVal fCondicion As Func(Of Boolean), Optional ByVal iMilisegundos As Integer = 3000) As Boolean
        Dim oReloj As Stopwatch = Stopwatch.StartNew()
        Do Until fCondicion()
            If oReloj.ElapsedMilliseconds > iMilisegundos Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Raises a control's event as Windows Forms does: Lanzar(cod_usuario, "OnLeave").
    ''' </summary>
    Sub Lanzar(ByVal oControl As Control, ByVal sMetodo As String)
        oControl.GetType().GetMethod(sMetodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oControl, New Object() {EventArgs.Empty})
    End Sub

    Function Lineas(ByVal oForm As frmDemoCALRAZO) As List(Of String)
        Dim lLineas As New List(Of String)
        For Each oItem As Object In oForm.listInfo.Items
            lLineas.Add(CStr(oItem))
        Next
        Return lLineas
    End Function

End Module

''' <summary>
''' A serial line made with socat in the working folder: the program opens its end, COM5;
''' Enviar writes to the far end, reader, as the card reader would.
''' </summary>
Friend Class LineaSerie
    Implements IDisposable

    Private m_oSocat As Process

    Sub New()
        m_oSocat = Process.Start("socat", "pty,link=COM5,raw,echo=0 pty,link=reader,raw,echo=0")
        Esperar(Function() File.Exists("COM5") And File.Exists("reader"))
    End Sub

    Sub Enviar(ByVal ParamArray arrBytes() As Byte)
        Using oLinea As New FileStream("reader", FileMode.Open, FileAccess.Write)
            oLinea.Write(arrBytes, 0, arrBytes.Length)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_oSocat.Kill()
        m_oSocat.WaitForExit()
        File.Delete("COM5")
        File.Delete("reader")
    End Sub

End Class

''' <summary>
''' Answers the message boxes that the form shows while it is alive, in order, and keeps
''' their texts. Antes runs when a box is up, before it is answered.
''' </summary>
Friend Class Contestador
    Implements IDisposable

    Public ReadOnly Mensajes As New List(Of String)
    Public Antes As Action(Of String)
    Private m_qRespuestas As Queue(Of DialogResult)
    Private WithEvents m_oTimer As New System.Windows.Forms.Timer With {.Interval = 50}

    Sub New(ByVal ParamArray arrRespuestas() As DialogResult)
        m_qRespuestas = New Queue(Of DialogResult)(arrRespuestas)
        m_oTimer.Start()
    End Sub

    Private Sub m_oTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_oTimer.Tick
        For Each oForm As Form In Application.OpenForms
            If oForm.GetType().Name = "MessageBoxForm" AndAlso oForm.Visible Then
                Dim sTexto As String = CStr(oForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(oForm))
                Mensajes.Add(sTexto)
                If Antes IsNot Nothing Then Antes(sTexto)
                oForm.DialogResult = If(m_qRespuestas.Count > 0, m_qRespuestas.Dequeue(), DialogResult.OK)
                Exit For
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_oTimer.Dispose()
    End Sub

End Class

''' <summary>
''' The member service's stand-in, started on the program's service URL with a fresh copy of
''' its sample members. Tarjetas reads back the data file: member code to card.
''' </summary>
Friend Class ServicioAbonados
    Implements IDisposable

    Public Const FICHERO As String = "abonados-prueba.txt"
    Private m_oServicio As Process

    Sub New()
        File.Copy("abonados.txt", FICHERO, True)
        Dim oInicio As New ProcessStartInfo("mono", "Servicio.exe " & FICHERO & " " & prCALRAZO13Mv2.My.MySettings.Default.prCALRAZO13Mv2_servicio_Service1)
        oInicio.UseShellExecute = False
        oInicio.RedirectStandardOutput = True
        m_oServicio = Process.Start(oInicio)
        ' It writes its first line once it listens.
        Assert.StartsWith("Servicio de abonados en", m_oServicio.StandardOutput.ReadLine())
    End Sub

    Function Tarjetas() As Dictionary(Of String, String)
        Dim dTarjetas As New Dictionary(Of String, String)
        For Each sLinea As String In File.ReadAllLines(FICHERO)
            dTarjetas(Split(sLinea, ";")(0)) = Split(sLinea, ";")(3)
        Next
        Return dTarjetas
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_oServicio.Kill()
        m_oServicio.WaitForExit()
    End Sub

End Class
