''' <summary>
''' Looking up a member and assigning the card to the member, against the member service's
''' stand-in. Sample members of installation 1: 1001 and 1003 without a card,
''' 1002 with DEADBEEF, 1004 with 12345678.
''' </summary>
Public Class AbonadosTests

    ''' <summary>
    ''' The confirmation text names the member number, so each member asked about needs its own
    ''' constant. Aceptar returns the box texts in the order they appeared, so comparing a whole
    ''' list checks both which boxes came up and their sequence.
    ''' </summary>
    Const CONFIRMAR_1002 As String = "El abonado con número de sócio 1002 ya tiene un llavero asignado, ¿Desea continuar con la operación?"
    Const CONFIRMAR_1004 As String = "El abonado con número de sócio 1004 ya tiene un llavero asignado, ¿Desea continuar con la operación?"
    Const ACTUALIZADO As String = "Registro actualizado correctamente"
    Const CANCELADA As String = "Operación cancelada"

    ''' <summary>
    ''' Fills the fields as the operator and the reader do, presses Aceptar and answers its
    ''' message boxes; gives back their texts.
    ''' </summary>
    Private Function Aceptar(ByVal oForm As frmDemoCALRAZO, ByVal sCodigo As String, ByVal sTarjeta As String, ByVal ParamArray arrRespuestas() As DialogResult) As List(Of String)
        oForm.cod_usuario.Text = sCodigo
        oForm.num_tarjeta.Text = sTarjeta
        ' The Contestador must exist before PerformClick so that its timer runs while the click's
        ' modal boxes are up. Each box takes the next answer passed in, and any box after those
        ' gets OK. Mensajes is read inside the Using, before the timer is disposed.
        Using oCont As New Contestador(arrRespuestas)
            oForm.ok_btn.PerformClick()
            Return oCont.Mensajes
        End Using
    End Function

    <Fact>
    Public Sub Consulta_MuestraElNombre()
        Using oServicio As New ServicioAbonados()
            ConFormulario(
                Sub(oForm)
                    oForm.cod_usuario.Text = "1002"
                    ' Leaving the code field is what starts the lookup. A test never moves focus,
                    ' so Lanzar calls the protected OnLeave directly.
                    Lanzar(oForm.cod_usuario, "OnLeave")
                    Assert.Equal("Jorge López Sanz", oForm.nombre_usuario.Text)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Consulta_VaciaNoNumericaODesconocida_Avisa()
        Using oServicio As New ServicioAbonados()
            ConFormulario(
                Sub(oForm)
                    Using oCont As New Contestador()
                        ' The three codes cover an empty field, a non-numeric code and an unknown
                        ' number. The last two carry the code in their error text.
                        For Each sCodigo As String In {"", "abc", "9999"}
                            oForm.cod_usuario.Text = sCodigo
                            ' The name is pre-filled so the check below proves the lookup clears
                            ' it, not just that it was never filled. Concatenating both fields and
                            ' comparing with "" checks both at once.
                            oForm.nombre_usuario.Text = "anterior"
                            Lanzar(oForm.cod_usuario, "OnLeave")
                            Assert.Equal("", oForm.cod_usuario.Text & oForm.nombre_usuario.Text)
                        Next
                        ' One Contestador spans the whole loop, so its list holds every box from
                        ' all three tries, in order.
                        Assert.Equal({"No puede estar vacio", "Error en la consulta abc 1", "Error en la consulta 9999 1"}, oCont.Mensajes)
                    End Using
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Aceptar_AsignaLaTarjetaAlAbonado()
        Using oServicio As New ServicioAbonados()
            ConFormulario(
                Sub(oForm)
                    ' No answers are passed because 1001 has no card and CAFE0001 is free. The
                    ' success box is therefore the only one.
                    Assert.Equal({ACTUALIZADO}, Aceptar(oForm, "1001", "CAFE0001"))
                    ' Tarjetas reads the service's data file, so this checks the stored assignment
                    ' and not what the form shows.
                    Assert.Equal("CAFE0001", oServicio.Tarjetas()("1001"))
                    Assert.Equal("", oForm.cod_usuario.Text & oForm.num_tarjeta.Text)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Aceptar_CampoVacio_Avisa()
        Using oServicio As New ServicioAbonados()
            ConFormulario(
                Sub(oForm)
                    ' Either empty field gives the same message, and the 1001 entry stays empty.
                    Assert.Equal({"El campo no puede estar vacio"}, Aceptar(oForm, "", "CAFE0001"))
                    Assert.Equal({"El campo no puede estar vacio"}, Aceptar(oForm, "1001", ""))
                    Assert.Equal("", oServicio.Tarjetas()("1001"))
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Aceptar_AbonadoConTarjeta_PideConfirmacion()
        Using oServicio As New ServicioAbonados()
            ConFormulario(
                Sub(oForm)
                    ' A free card replaces the member's.
                    Assert.Equal({CONFIRMAR_1002, ACTUALIZADO}, Aceptar(oForm, "1002", "CAFE0002", DialogResult.OK))
                    ' After OK, CAFE0002 replaces 1002's DEADBEEF.
                    Assert.Equal("CAFE0002", oServicio.Tarjetas()("1002"))

                    ' Cancel still clears both form fields but leaves 1004's 12345678 in the file.
                    Assert.Equal({CONFIRMAR_1004, CANCELADA}, Aceptar(oForm, "1004", "CAFE0002", DialogResult.Cancel))
                    Assert.Equal("", oForm.cod_usuario.Text & oForm.num_tarjeta.Text)
                    Assert.Equal("12345678", oServicio.Tarjetas()("1004"))

                    ' Another member's card moves to this one.
                    Assert.Equal({CONFIRMAR_1004, ACTUALIZADO}, Aceptar(oForm, "1004", "CAFE0002", DialogResult.OK))
                    ' CAFE0002, now on 1002, moves to 1004 and leaves 1002 without a card. Only
                    ' the member confirmation appears, not a second one about the card.
                    Assert.Equal("", oServicio.Tarjetas()("1002"))
                    Assert.Equal("CAFE0002", oServicio.Tarjetas()("1004"))
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Aceptar_TarjetaDeOtroAbonado_PideConfirmacion()
        ' Member 1003 has no card, so the only question is about the card, which belongs to 1004.
        Const CONFIRMAR_TARJETA As String = "La tarjeta 12345678 ya tiene un socio asignado, ¿Desea continuar con la operación?"
        Using oServicio As New ServicioAbonados()
            ConFormulario(
                Sub(oForm)
                    Assert.Equal({CONFIRMAR_TARJETA, CANCELADA}, Aceptar(oForm, "1003", "12345678", DialogResult.Cancel))
                    Assert.Equal("12345678", oServicio.Tarjetas()("1004"))

                    ' With OK, the card moves from 1004 to 1003 and 1004's entry is emptied.
                    Assert.Equal({CONFIRMAR_TARJETA, ACTUALIZADO}, Aceptar(oForm, "1003", "12345678", DialogResult.OK))
                    Assert.Equal("", oServicio.Tarjetas()("1004"))
                    Assert.Equal("12345678", oServicio.Tarjetas()("1003"))
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Aceptar_BorradoRechazado_MuestraLaRespuestaYPara()
        Const RECHAZO As String = "La tarjeta DEADBEEF no está asignada a ningún abonado"
        Using oServicio As New ServicioAbonados()
            ConFormulario(
                Sub(oForm)
                    ' The single OK answers the card confirmation. Antes runs while that box is
                    ' still up, so a separate Service1 call frees DEADBEEF before the form goes
                    ' on. The form's own next request is then refused with RECHAZO.
                    Using oCont As New Contestador(DialogResult.OK)
                        ' While the operator confirms, the card is freed elsewhere.
                        oCont.Antes = Sub(sTexto) If sTexto.StartsWith("La tarjeta DEADBEEF ya") Then Call New Servicio.Service1().borrarCodTarjeta("DEADBEEF", "")
                        oForm.cod_usuario.Text = "1001"
                        oForm.num_tarjeta.Text = "DEADBEEF"
                        oForm.ok_btn.PerformClick()
                        Assert.Equal(RECHAZO, oCont.Mensajes.Last())
                    End Using
                    ' Unlike success or cancel, a refusal keeps both fields filled and never
                    ' assigns the card to 1001.
                    Assert.Equal("1001DEADBEEF", oForm.cod_usuario.Text & oForm.num_tarjeta.Text)
                    Assert.Equal("", oServicio.Tarjetas()("1001"))
                End Sub)
        End Using
    End Sub

End Class
