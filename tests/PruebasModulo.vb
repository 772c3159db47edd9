' Module1's rules and the SQL Server stand-in, through the program's own helpers.
Imports System.Data.SqlClient

Public Module PruebasModulo
    ''' <summary>
    ''' The table is emptied first, so the two inserts make the row count exactly 2.
    ''' </summary>
    Public Sub PruebaConsultasYAgregados()
        Sql("DELETE FROM CatCategoria")
        QryInsUpDel("INSERT INTO CatCategoria (Categoria) VALUES ('Tornillería')")
        QryInsUpDel("INSERT INTO CatCategoria (Categoria) VALUES ('Eléctrico')")
        Igual(2, QryConsulta("SELECT * FROM CatCategoria").Tables(0).Rows.Count, "QryConsulta")
        ' Of the two rows, only 'Eléctrico' contains 'ctri', so the LIKE pattern picks exactly one
        ' value.
        Igual("Eléctrico", DLookup("Categoria", "CatCategoria", "Categoria like '%ctri%'"), "DLookup")
        ' A lookup that matches no row is expected to give an empty string, not Nothing or DBNull.
        Igual("", DLookup("Categoria", "CatCategoria", "Categoria='nada'"), "DLookup sin fila")
        Igual("2", CStr(DCount("Id", "CatCategoria", "Id>0")), "DCount")
        ' Identity values keep rising after a DELETE, so the expected maximum is read directly
        ' instead of being assumed to be 2.
        Dim maxId = CInt(Sql("SELECT MAX(Id) FROM CatCategoria").Rows(0)(0))
        Igual(maxId, CInt(DMax("Id", "CatCategoria")), "DMax")
        ' Rows with IdReg 7 and 8 are removed first so that repeated runs give the same sums. The
        ' IdReg 8 row checks that the criterion leaves other registers out.
        Sql("DELETE FROM ExplosionMatD WHERE IdReg IN (7, 8)")
        Sql("INSERT INTO ExplosionMatD (IdReg, Linea, Total) VALUES (7, 1, 15.25), (7, 2, 4.5), (8, 5, 1)")
        ' 15.25 + 4.5 = 19.75, and the value 1 under IdReg 8 is not added.
        Igual(19.75, DSum("Total", "ExplosionMatD", "IdReg=7"), "DSum")
        Igual(2.0, DMaxCriterio("Linea", "ExplosionMatD", "IdReg=7"), "DMaxCriterio")
        ' No row has IdReg 9, and the helper is expected to report 0 instead of a null maximum.
        Igual(0.0, DMaxCriterio("Linea", "ExplosionMatD", "IdReg=9"), "DMaxCriterio sin filas")
    End Sub

    Public Sub PruebaScopeIdentityYTransaccion()
        Using cn As New SqlConnection(GlobalVariables.cstring)
            cn.Open()
            ' The INSERT returns no result set, so ExecuteScalar yields the SCOPE_IDENTITY value
            ' from the second statement. That value comes back as a decimal, hence the CInt.
            Dim cmd As New SqlCommand("INSERT INTO OT (Capturo) VALUES(@Capturo) SELECT SCOPE_IDENTITY()", cn)
            cmd.Parameters.AddWithValue("@Capturo", "prueba")
            Dim id = CInt(cmd.ExecuteScalar())
            Igual("prueba", Sql("SELECT Capturo FROM OT WHERE NoOT=@p0", id).Rows(0)(0), "fila insertada")
            Dim tr = cn.BeginTransaction()
            ' While a local transaction is pending, SqlClient rejects commands on cn that do not
            ' carry tr, so the update is given it.
            Dim upd As New SqlCommand("UPDATE OT SET Capturo=@c WHERE NoOT=@id", cn, tr)
            upd.Parameters.AddWithValue("@c", "cambio")
            upd.Parameters.AddWithValue("@id", id)
            Igual(1, upd.ExecuteNonQuery(), "filas actualizadas")
            ' The rollback must discard the uncommitted 'cambio', and the read that follows
            ' confirms this by finding the inserted value again.
            tr.Rollback()
            Igual("prueba", Sql("SELECT Capturo FROM OT WHERE NoOT=@p0", id).Rows(0)(0), "tras rollback")
        End Using
    End Sub

    Public Sub PruebaFechasYMayusculas()
        Sql("DELETE FROM claves WHERE Usuario='Prueba'")
        ' The expiry date is written as a day/month/year string, and the next assertion expects it
        ' to be stored as the 15th of March.
        Sql("INSERT INTO claves (Usuario, Clave, Opcion, Vencimiento) VALUES ('Prueba', 'AbC', 'Catálogo de Clientes', '15/03/2099')")
        ' The row is looked up with lowercase 'prueba', so it is found only if the Usuario
        ' comparison ignores case. This contrasts with the case-sensitive password checks that
        ' follow.
        Igual(New Date(2099, 3, 15), Sql("SELECT Vencimiento FROM claves WHERE Usuario='prueba'").Rows(0)(0), "día-mes-año")
        Cierto(ObtenerClave("Catálogo de Clientes", "AbC"), "clave exacta")
        Cierto(Not ObtenerClave("Catálogo de Clientes", "abc"), "COLLATE _CS_AS distingue mayúsculas")
        Using cn As New SqlConnection(GlobalVariables.cstring), c As New SqlCommand("SELECT @F", cn)
            ' Typing the parameter as SqlDbType.Date checks that a date value passes through the
            ' server and back unchanged.
            c.Parameters.Add("@F", SqlDbType.Date).Value = New Date(2026, 12, 15)
            cn.Open()
            Igual(New Date(2026, 12, 15), CDate(c.ExecuteScalar()), "parámetro DATE")
        End Using
    End Sub

    Public Sub PruebaErrorSqlYConexionUsable()
        Using cn As New SqlConnection(GlobalVariables.cstring)
            cn.Open()
            Try
                ' The Exception thrown next is not a SqlException, so the Catch does not take it.
                ' The test therefore fails if selecting the missing column raises no error.
                Call New SqlCommand("SELECT NoExiste FROM Articulos", cn).ExecuteScalar()
                Throw New Exception("se esperaba SqlException")
            Catch ex As SqlException
            End Try
            Igual(1, CInt(New SqlCommand("SELECT 1", cn).ExecuteScalar()), "conexión usable")
        End Using
    End Sub

    Public Sub PruebaTiempoAgotadoConAtencion()
        Using cn As New SqlConnection(GlobalVariables.cstring)
            cn.Open()
            ' The one-second CommandTimeout limits the counting query, and any SqlException from
            ' it is accepted. The real check is that the same connection still runs SELECT 1
            ' afterward.
            Dim largo As New SqlCommand("WITH c(x) AS (SELECT 1 UNION ALL SELECT x + 1 FROM c WHERE x < 20000000) SELECT COUNT(*) FROM c", cn) With {.CommandTimeout = 1}
            Try
                largo.ExecuteScalar()
                Throw New Exception("se esperaba tiempo agotado")
            Catch ex As SqlException
            End Try
            Igual(1, CInt(New SqlCommand("SELECT 1", cn).ExecuteScalar()), "conexión usable tras la atención")
        End Using
    End Sub

    Public Sub PruebaCargarImagen()
        Sql("DELETE FROM Articulos WHERE Codigo='IMG-1'")
        ' The bitmap is 4 by 3, so reading the stored PNG back should give a width of 4.
        Dim bmp As New Bitmap(4, 3)
        Dim ms As New IO.MemoryStream
        bmp.Save(ms, Imaging.ImageFormat.Png)
        ' The PNG bytes fill @p0, and SCOPE_IDENTITY returns the new article's Id as the single
        ' row read here.
        Dim id = CInt(Sql("INSERT INTO Articulos (Codigo, Foto) VALUES ('IMG-1', @p0) SELECT SCOPE_IDENTITY()", ms.ToArray()).Rows(0)(0))
        Dim img = CargarImagen(id, "Foto", "Articulos")
        Igual(4, img.Width, "ancho de la imagen leída")
    End Sub

    Public Sub PruebaEncriptarIdaYVuelta()
        ' The text includes ñ, so the round trip covers characters outside ASCII.
        Igual("Año 2026 ñ", Desencriptar(Encriptar("Año 2026 ñ")), "Encriptar/Desencriptar")
        Igual(Conexion, GlobalVariables.cstring, "settings de esta máquina")
    End Sub
End Module
