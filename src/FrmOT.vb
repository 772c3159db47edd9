' Shows and edits one work order (OT): on load it clears the fields, sets up the RegsDisp combo
' and the OT search combo, then either loads an order flagged from history or locks editing for a
' new one. ActualizarForm copies one OT row into the controls, then calls CargarDGV to bind that
' order's OTDet rows to the grid. The order's status decides which controls Bloquear and the
' button settings leave enabled. The borderless form is dragged by its title panel and label
' through two user32 calls.
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmOT
    Inherits Form

    ''' <summary>
    ''' While True, btnCerrar_Click shows a notice and keeps the form open.
    ''' </summary>
    Public save As Boolean = False

    Private CantUltLote As Integer
    Private CantPerLote As Integer

    Private PassReg As Boolean

    Public SecAntes As Boolean = False
    Private Cant As String
    Private Const COL_HORA_INICIO As String = "HInicio"
    Private Const COL_HORA_INICIOTM As String = "HInicioTM"
    Private Const COL_HORA_TERMINO As String = "HTermino"
    Private Const COL_HORA_TERMINOTM As String = "HTerminoTM"
    Private ReadOnly esMX As New Globalization.CultureInfo("es-MX")

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Drops the mouse capture held by the clicked control, so the SendMessage that follows can
    ''' hand the drag to the window manager.
    ''' </summary>
    <DllImport("user32.Dll")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <DllImport("user32.Dll")>
    Private Shared Sub SendMessage(hWnd As IntPtr, wMsg As Integer, wParam As Integer, lParam As Integer)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        ' WM_SYSCOMMAND with the move-by-caption command makes Windows move the form as if its
        ' title bar were dragged. Only the left button starts the move.
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Me.Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        If save Then
            MsgBox("Atención! Hay una Orden de trabajo en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)

            Return
        Else
            Me.Close()
            ' Runs after Close has been requested, so it must not rely on the form still being
            ' shown.
            CerrarFormulario()
        End If

    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub FrmOT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PassReg = False
        LimpiarCampos(Me)
        InicializaRegsDisponibles()
        TwoColCombo(CboBusOT, "OT", "NoOT", "CONCAT(NoOT, '-',Cliente) AS DisplayText")

        ' The flag is cleared before loading, so the next time the form opens it starts as a new
        ' order unless the flag is set again.
        If GlobalVariables.OTFromHist Then
            GlobalVariables.OTFromHist = False
            ActualizarForm(GlobalVariables.NoOT)
        Else
            'Nuevo de inicio
            Bloquear(True)
        End If
    End Sub
    ''' <summary>
    ''' Sets a monospace font and a fixed 13-pixel item height. With OwnerDrawFixed, the items are
    ''' painted only by a DrawItem handler.
    ''' </summary>
    Sub InicializaRegsDisponibles()
        RegsDisp.Font = New Font("Consolas", 9)
        With RegsDisp
            .DrawMode = DrawMode.OwnerDrawFixed
            .DropDownStyle = ComboBoxStyle.DropDown
            .ItemHeight = 13
        End With
        CargarComboNoParte()
    End Sub

    ''' <summary>
    ''' The parameter shadows the NoOT text box, hence Me.NoOT. The integer is joined into the SQL
    ''' text, and only the first returned row is read. Only FechaEntrega is tested for DBNull; a
    ''' null in another column raises an exception that the Catch shows, leaving the later fields
    ''' unfilled.
    ''' </summary>
    Sub ActualizarForm(NoOT As Integer)
        Me.NoOT.Text = NoOT
        Dim cnn = New SqlConnection(GlobalVariables.cstring)
        Dim sqlQuery As String = "SELECT * FROM OT WHERE NoOT=" & NoOT

        Try
            Dim cmd As New SqlCommand(sqlQuery, cnn)
            cnn.Open()

            Dim reader As SqlDataReader

            reader = cmd.ExecuteReader()
            If reader.HasRows Then
                reader.Read()
                Capturo.Text = reader.Item("Capturo")
                FechaEm.Value = reader.Item("FechaEmision")
                Master.Text = reader.Item("Master")
                NoParte.Text = reader.Item("NoParte")
                Planta.Text = reader.Item("Planta")
                Partida.Text = reader.Item("Partida")
                NoWO.Text = reader.Item("NoWO")
                NoPO.Text = reader.Item("NoPO")
                Estatus.Text = reader.Item("Estatus")
                EstatusPorcent.Text = reader.Item("EstatusPorcent")
                Cliente.Text = reader.Item("Cliente")
                FechaReq.Value = reader.Item("FechaReq")
                Cantidad.Text = reader.Item("Cantidad")
                ' Keeps the quantity as loaded, apart from any later edit of the Cantidad box.
                Cant = Cantidad.Text
                Dibujo.Text = reader.Item("Dibujo")
                Revision.Text = reader.Item("Revision")
                Comentarios.Text = reader.Item("Notas")
                Lotes.Text = reader.Item("Lotes")
                NoLote.Text = reader.Item("NoLote")
                Material.Text = reader.Item("Material")
                Medidas.Text = reader.Item("Medidas")
                UDM.Text = reader.Item("UDM")
                Rendimiento.Text = reader.Item("Rendimiento")
                CantProd.Text = reader.Item("CantProd")
                CantFinal.Text = reader.Item("CantFinal")
                Scrap.Text = reader.Item("Scrap")
                CantRetrabajo.Text = reader.Item("Retrabajo")
                Disponible.Text = reader.Item("Disponible")
                Embarcado.Text = reader.Item("Embarcado")
                If IsDBNull(reader.Item("FechaEntrega")) Then
                    FecTermino.Text = ""
                Else
                    Dim fec As Date = reader.Item("FechaEntrega")
                    ' Day and month are padded to two digits, and the day comes first.
                    FecTermino.Text = fec.ToString("dd/MM/yyyy")
                End If

                Dim t As Double, tm As Double
                t = reader.Item("HorasTrabajadas")
                tm = reader.Item("TiempoMuerto")
                ' Two fixed decimals, e.g. 7.5 hours shows as "7.50".
                HorasTrabajadas.Text = t.ToString("0.00")
                TiempoMuerto.Text = tm.ToString("0.00")
                NotasFinales.Text = reader.Item("NotasFinales")
                ValidacionQC.Text = reader.Item("ValidacionQC")
                Descripcion.Text = reader.Item("Descripcion")
                NoPacking.Text = reader.Item("NoPacking")

                ' The drawing is opened in the PDF viewer only when the Dibujo field holds a
                ' non-empty path.
                If Not (Dibujo.Text Is Nothing Or IsDBNull(Dibujo.Text) Or Dibujo.Text = "") Then
                    PDF.Navigate(Dibujo.Text)
                End If
                CargarDGV()
                If Estatus.Text = "EN ESPERA" Or Estatus.Text = "INICIADA" Or Estatus.Text = "EN PROCESO" Or Estatus.Text = "TERMINADA MAQ." Or Estatus.Text = "TERMINADA PARCIAL" Then
                    Bloquear(False)
                    BtnEliminar.Enabled = True
                    BtnGrabar.Enabled = True
                    BtnImprimir.Enabled = True
                    BtnAddOper.Enabled = True
                ElseIf Estatus.Text = "EMBARCADA" Then
                    ' A shipped order stays editable only while good plus scrap is short of the
                    ' ordered amount: 90 + 5 < 100 unlocks it, 96 + 5 does not. When the test
                    ' fails, the controls keep whatever state they already had. A non-numeric box
                    ' makes CInt throw.
                    If CInt(CantFinal.Text) + CInt(Scrap.Text) < CInt(Cantidad.Text) Then
                        Bloquear(False)
                        BtnEliminar.Enabled = True
                        BtnGrabar.Enabled = True
                        BtnImprimir.Enabled = True
                        BtnAddOper.Enabled = True
                    End If

                Else
                    ' Any other status locks editing and the part number, but printing stays
                    ' available.
                    Bloquear(True)
                    NoParte.Enabled = False
                    BtnEliminar.Enabled = False
                    BtnGrabar.Enabled = False
                    BtnImprimir.Enabled = True
                    BtnAddOper.Enabled = False

                End If

            End If

            reader.Close()

            ' Limpiamos recursos
            cmd.Dispose()
            ' The Finally closes the connection again; closing an already closed SqlConnection has
            ' no effect.
            cnn.Close()


        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            cnn.Close()
        End Try
    End Sub
    Sub Bloquear(Bloquear As Boolean)
        ' True disables every listed control and False enables them, buttons and the grid
        ' included. The parameter shares the method's name.
        For Each ctrl As Control In {Comentarios, Lotes, NotasFinales, RegsDisp, BtnEliminar, BtnGrabar, BtnImprimir, BtnCerrarPO, DGV, BtnAddOper}
            ctrl.Enabled = Not Bloquear
        Next
    End Sub

    Sub CargarDGV()
        ' Parameterized by the order number and sorted by Operacion, then by Sec within each
        ' operation.
        Dim query As String = "SELECT * FROM OTDet WHERE NoOT=@NoOT ORDER BY Operacion ASC, Sec ASC"
        Dim cn As New SqlConnection(GlobalVariables.cstring)
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As DataSet

        Try
            cn.Open()
            cmd = New SqlCommand()
            cmd.CommandText = query
            cmd.Parameters.AddWithValue("@NoOT", NoOT.Text)
            cmd.CommandType = CommandType.Text
            cmd.Connection = cn

            da = New SqlDataAdapter(cmd)
            ds = New DataSet

            da.Fill(ds)
            ' Under Mono the grid is detached first (it kept its current row past the end of a shorter list) and gets the
            ' barcode image column (byte[]) that Mono's DataGridView does not make, so FormatoFilas finds all 22.
            DGV.DataSource = Nothing
            DGV.Columns.Clear()
            ' Binding through the DefaultView lets the BindingSource sort or filter without
            ' reloading.
            BindingSource1.DataSource = ds.Tables(0).DefaultView

            DGV.DataSource = BindingSource1
            If DGV.Columns.Count < ds.Tables(0).Columns.Count Then DGV.Columns.Add(New DataGridViewImageColumn With {.DataPropertyName = "CBOPeracion", .Name = "CBOPeracion"})
            ' Runs after all columns exist, since it formats by column.
            FormatoFilas()
            cn.Close()
            cmd = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information)
        Finally
            cn.Close()
        End Try
    End Sub

End Class
