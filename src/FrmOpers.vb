' Shows the CatOperaciones catalog in a grid and lets the user fill an operation, its machine and
' its standard, then hands the choice back through shared variables. Both CargarDGV and LlenaDatos
' rebind the same BindingSource, so grid, navigator and column formatting stay in step whether the
' full list or a filtered one is shown. btnInsertar only closes the form after every field has
' text and sets VarInsertar True, while btnCerrar sets it False, so that flag tells whether the
' Var values are meant to be used.
Imports System.Data.SqlClient

Public Class FrmOpers
    'Forma de mover la App por el panel titulo y barra de btnes
    Private Declare Sub ReleaseCapture Lib "user32.Dll" ()
    Private Declare Sub SendMessage Lib "user32.Dll" (
          ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        VarInsertar = False
        Close()
    End Sub
    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        ' Passes the left-button drag to Windows as a system move command, so the borderless form
        ' can be dragged by its title panel and company label.
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub
    Private Sub FrmOpers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargarDGV()
        LlenaBusqueda()
        ' The machine combo's value is the bare code, but it displays the code and description
        ' joined with a dash, which AsignaMaq later splits apart again.
        TwoColCombo(Maquinaria, "CatMaquinaria", "CodigoMaq", "CONCAT(CodigoMaq, '-',Descripcion) AS DisplayText")

        ' Starts the entry fields blank.
        Operacion.Text = ""
        Descripcion.Text = ""
        Especificacion.Text = ""
        Maquinaria.Text = ""
        Estandar.Text = ""
    End Sub
    Sub CargarDGV()
        Dim cadena As String = "SELECT * from CatOperaciones order by Id"
        Dim conectar As New SqlConnection(cstring)
        Try
            conectar.Open()
            Dim comando As New SqlCommand
            comando.CommandText = cadena
            comando.CommandType = CommandType.Text
            comando.Connection = conectar
            Dim da As New SqlDataAdapter(comando)
            Dim ds As New DataSet
            da.Fill(ds)
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVLista.DataSource = BindingSource1
            ' Columns 3 and 4 of the table are left out of the list.
            DGVLista.Columns(3).Visible = False
            DGVLista.Columns(4).Visible = False
            FormatoFilas()
            conectar.Close()
            comando = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Column indexes assume the table's column order, with Id, Clave and Operacion first.
    ''' </summary>
    Sub FormatoFilas()
        With DGVLista
            .Columns(0).HeaderText = "Id. Reg"
            .Columns(0).Width = 75
            .Columns(1).HeaderText = "Clave"
            .Columns(1).Width = 75
            .Columns(2).HeaderText = "Operación"
            .Columns(2).Width = 330
        End With
    End Sub

    'LLENAR  COMBO DE BUSQUEDAS
    Sub LlenaBusqueda()
        Dim itemDT As DataTable
        itemDT = New DataTable("Tabla")
        itemDT.Columns.Add("Codigo")
        itemDT.Columns.Add("Descripcion")

        Dim item As DataRow = itemDT.NewRow()
        item("Codigo") = "Clave"
        item("Descripcion") = "Clave"
        itemDT.Rows.Add(item)

        item = itemDT.NewRow()
        item("Codigo") = "Operacion"
        item("Descripcion") = "Operación"
        itemDT.Rows.Add(item)

        ' Codigo values name the table columns, while the handler below tests the displayed
        ' Descripcion text.
        bsCriterio.ComboBox.DataSource = itemDT
        bsCriterio.ComboBox.ValueMember = "Codigo"
        bsCriterio.ComboBox.DisplayMember = "Descripcion"
    End Sub
    Private Sub bsFiltro_KeyDown(sender As Object, e As KeyEventArgs) Handles bsFiltro.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                ' The filter text gets its single quotes doubled before going into the LIKE
                ' pattern. If the combo shows neither option, varCriterioConsulta keeps its
                ' earlier value.
                If bsCriterio.ComboBox.Text = "Clave" Then
                    varCriterioConsulta = " Clave like '%" & bsFiltro.Text.Replace("'", "''") & "%'"
                ElseIf bsCriterio.ComboBox.Text = "Operación" Then
                    varCriterioConsulta = " Operacion like '%" & bsFiltro.Text.Replace("'", "''") & "%'"
                End If
                LlenaDatos()
                ' Set to 1 after a filtered search and back to 0 by btnVerTodos.
                varReporteConsulta = 1
            End If
        Catch ex As Exception
        End Try
    End Sub
    Sub LlenaDatos()
        ' varCriterioConsulta must already hold a WHERE condition, otherwise the statement ends in
        ' "where  order by Id".
        Dim consulta As String = "SELECT * from CatOperaciones where " & varCriterioConsulta & " order by Id"
        Dim conectar As New SqlConnection(cstring)
        Try
            conectar.Open()
            Dim comando As New SqlCommand
            comando.CommandText = consulta
            comando.CommandType = CommandType.Text
            comando.Connection = conectar
            Dim da As New SqlDataAdapter(comando)
            Dim ds As New DataSet
            da.Fill(ds)
            BindingSource1.DataSource = ds.Tables(0).DefaultView
            BindingNavigator1.BindingSource = BindingSource1
            DGVLista.DataSource = BindingSource1
            DGVLista.Columns(3).Visible = False
            DGVLista.Columns(4).Visible = False
            FormatoFilas()
            conectar.Close()
            comando = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            conectar.Dispose()
        End Try
    End Sub
    Private Sub btnVerTodos_Click(sender As Object, e As EventArgs) Handles btnVerTodos.Click
        bsFiltro.Text = ""
        CargarDGV()
        varReporteConsulta = 0
    End Sub

    Private Sub btnInsertar_Click(sender As Object, e As EventArgs) Handles btnInsertar.Click
        ' Each box's Tag supplies the field name shown when that box is empty.
        Dim cajas() = {Operacion, Descripcion, Especificacion, Maquinaria, Estandar}
        For i = 0 To cajas.Length - 1
            Dim c = CType(cajas(i), Control)
            ' The first empty field stops the loop, so only one message appears and nothing is
            ' stored.
            If c.Text Is Nothing Or IsDBNull(c.Text) Or c.Text = "" Then
                MsgBox("Atención! El campo " & c.Tag & " es obligatorio.", MsgBoxStyle.Information, "Mensaje del Sistema")
                Return
            End If
        Next

        ' Descripcion is checked as required but not stored. The machine comes from CodigoMaq
        ' rather than the combo text.
        VarInsertar = True
        VarOperacion = Operacion.Text
        VarEspecific = Especificacion.Text
        VarMaquina = CodigoMaq.Text
        VarStd = Estandar.Text
        Close()
    End Sub

    Private Sub DGVLista_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVLista.CellContentClick
        ' Clicking a row copies its Clave into Operacion and its operation name into Descripcion,
        ' then clears the rest so machine and standard must be chosen again.
        Operacion.Text = DGVLista.CurrentRow.Cells("Clave").Value
        Descripcion.Text = DGVLista.CurrentRow.Cells("operacion").Value
        Especificacion.Text = ""
        Maquinaria.Text = ""
        CodigoMaq.Text = ""
        Estandar.Text = ""
    End Sub

    Private Sub Maquinaria_KeyDown(sender As Object, e As KeyEventArgs) Handles Maquinaria.KeyDown
        If e.KeyCode = Keys.Enter Then
            AsignaMaq()
        End If
    End Sub

    Private Sub Maquinaria_Validated(sender As Object, e As EventArgs) Handles Maquinaria.Validated
        AsignaMaq()
    End Sub
    Sub AsignaMaq()
        Dim compuesto As String = Maquinaria.Text
        Dim maq As String
        ' Keeps the text before the first dash, so "M01-Torno" gives "M01". Text without a dash is
        ' kept whole, and empty text gives an empty code. It runs on both Enter and Validated, so
        ' CodigoMaq follows typed or picked text.
        Dim subcadena() As String = compuesto.Split("-")
        maq = subcadena(0)
        CodigoMaq.Text = maq
    End Sub


    Private Sub Estandar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Estandar.KeyPress
        ' NumConFrac filters the keys typed into the standard.
        NumConFrac(CType(sender, TextBox), e)
    End Sub
End Class
