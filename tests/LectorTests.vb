''' <summary>
''' Card capture over the serial line: Abrir COM, a presented card and Cerrar COM.
''' </summary>
Public Class LectorTests

    ' GetUID answers: STX, 90, NA 05, one byte, the card, CRC, trailing byte.
    Shared ReadOnly DEADBEEF() As Byte = {2, &H90, 5, 4, &HDE, &HAD, &HBE, &HEF, &HD1, 3}
    Shared ReadOnly C12345678() As Byte = {2, &H90, 5, 4, &H12, &H34, &H56, &H78, &HAD, 3}

    <Fact>
    Public Sub TarjetaPresentada_LlegaANumeroTarjeta()
        Using oLinea As New LineaSerie()
            ConFormulario(
                Sub(oForm)
                    oForm.cmdOpenCOM.PerformClick()
                    Assert.Contains("OpenPortCOM: OK", Lineas(oForm))
                    ' A line that is not a card leaves Numero Tarjeta as it was.
                    Assert.Equal("", oForm.num_tarjeta.Text)

                    oLinea.Enviar(DEADBEEF)
                    Assert.True(Esperar(Function() oForm.num_tarjeta.Text = "DEADBEEF"))
                    Assert.Contains(">>> Tarjeta: DEADBEEF", Lineas(oForm))

                    oLinea.Enviar(C12345678)
                    Assert.True(Esperar(Function() oForm.num_tarjeta.Text = "12345678"))

                    ' NA 07: the ATQA (00 04) comes before the card.
                    oLinea.Enviar(2, &H90, 7, &HA4, 0, 4, &HDE, &HAD, &HBE, &HEF, &H77, 3)
                    Assert.True(Esperar(Function() oForm.num_tarjeta.Text = "DEADBEEF"))
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub TramaConCrcOLongitudMal_NoMuestraTarjeta()
        Using oLinea As New LineaSerie()
            ConFormulario(
                Sub(oForm)
                    oForm.cmdOpenCOM.PerformClick()
                    ' The CRC byte is off by one.
                    oLinea.Enviar(2, &H90, 5, 4, &HDE, &HAD, &HBE, &HEF, &HD2, 3)
                    ' NA says four arguments where five come, with the CRC of the bytes sent.
                    oLinea.Enviar(2, &H90, 4, 4, &HDE, &HAD, &HBE, &HEF, &HD0, 3)
                    ' NA says six: the frame never completes and is dropped after its timeout.
                    oLinea.Enviar(2, &H90, 6, 4, &HDE, &HAD, &HBE, &HEF, &HD2, 3)
                    Esperar(Function() False, 1500)
                    Assert.DoesNotContain(Lineas(oForm), Function(s) s.Contains("Tarjeta"))
                    Assert.NotEqual("DEADBEEF", oForm.num_tarjeta.Text)

                    ' A good frame after them is read.
                    oLinea.Enviar(C12345678)
                    Assert.True(Esperar(Function() oForm.num_tarjeta.Text = "12345678"))
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub AbrirSinDispositivo_DaError()
        File.Delete("COM5")
        ConFormulario(
            Sub(oForm)
                oForm.cmdOpenCOM.PerformClick()
                Assert.Equal({"OpenPortCOM: ERROR( 255)"}, Lineas(oForm))
            End Sub)
    End Sub

    <Fact>
    Public Sub CerrarYAbrirDeNuevo_LeeLaSiguienteTarjeta()
        Using oLinea As New LineaSerie()
            ConFormulario(
                Sub(oForm)
                    oForm.cmdOpenCOM.PerformClick()
                    oLinea.Enviar(DEADBEEF)
                    Assert.True(Esperar(Function() oForm.num_tarjeta.Text = "DEADBEEF"))
                    oForm.cod_usuario.Text = "1002"
                    oForm.nombre_usuario.Text = "Jorge"

                    oForm.cmdCloseCOM.PerformClick()
                    Assert.Equal("ClosePort: OK", Lineas(oForm).Last())
                    Assert.Equal("", oForm.num_tarjeta.Text & oForm.cod_usuario.Text & oForm.nombre_usuario.Text)

                    ' A card presented while the port is closed is not taken, then or later.
                    oLinea.Enviar(C12345678)
                    Esperar(Function() False, 500)
                    oForm.cmdOpenCOM.PerformClick()
                    Esperar(Function() False, 500)
                    Assert.DoesNotContain(Lineas(oForm), Function(s) s.Contains("12345678"))

                    oLinea.Enviar(DEADBEEF)
                    Assert.True(Esperar(Function() Lineas(oForm).Last() = ">>> Tarjeta: DEADBEEF"))
                End Sub)
        End Using
    End Sub

End Class
