Imports Mono.Data.Sqlite

''' <summary>
''' Start and the installation's name.
''' </summary>
Public Class ArranqueTests

    <Fact>
    Public Sub AlCargar_LeeLaInstalacionDeDalteTecIni()
        ' Resetting to 0 makes the check below prove that loading the form read installation 1
        ' from DalteTec.ini, rather than keeping a value set by an earlier test.
        gnINSTALACION = 0
        ConFormulario(
            Sub(oForm)
                Assert.Equal("Captura tarjetas Mifare", oForm.Text)
                Assert.Equal(1, gnINSTALACION)
            End Sub)
    End Sub

    <Fact>
    Public Sub Button1_MuestraElNombreDeLaInstalacion()
        ' The database file is rebuilt on each run: it is deleted, created from INSTALACIONES.sql,
        ' and then two rows are inserted.
        Dim sDb As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "oracle.db")
        File.Delete(sDb)
        Using oCn As New SqliteConnection("Data Source=" & sDb)
            oCn.Open()
            Using oCmd As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "INSTALACIONES.sql")), oCn)
                oCmd.ExecuteNonQuery()
            End Using
            ' Two rows let a lookup by code be told apart from one that just takes the first row.
            For Each oFila As Object() In {New Object() {1, "Polideportivo Municipal"}, New Object() {2, "Piscina Cubierta"}}
                Using oCmd As New SqliteCommand("INSERT INTO INSTALACIONES (CodInstalacion, Nombre) VALUES (:cod, :nombre)", oCn)
                    oCmd.Parameters.Add(New SqliteParameter(":cod", oFila(0)))
                    oCmd.Parameters.Add(New SqliteParameter(":nombre", oFila(1)))
                    oCmd.ExecuteNonQuery()
                End Using
            Next
        End Using

        ConFormulario(
            Sub(oForm)
                Using oCont As New Contestador()
                    ' With installation 1 loaded, Button1 shows exactly one box, holding its name.
                    Lanzar(oForm.Button1, "OnClick")
                    Assert.Equal({"Polideportivo Municipal"}, oCont.Mensajes)
                End Using
            End Sub)

        ' Another installation's code gives that installation's name, and the query leaves the
        ' database free for a writer.
        Assert.Equal("Piscina Cubierta", Nombre_Instalacion(2))
        ' Default Timeout=1 makes the UPDATE fail fast instead of waiting if a lock were still
        ' held. Setting Nombre to itself changes nothing, yet still needs a write lock.
        Using oCn As New SqliteConnection("Data Source=" & sDb & ";Default Timeout=1")
            oCn.Open()
            Using oCmd As New SqliteCommand("UPDATE INSTALACIONES SET Nombre = Nombre", oCn)
                oCmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Class
