' Lets the user pick a date and a time and writes the combined value into one date column of the
' OTDet row chosen by the stored OT and Sec. The caller sets OT and Sec, and usually the starting
' value and inspector, through the Set methods before showing the form. GlobalVariables.VarColumna
' picks the column. Saving returns DialogResult OK and cancelling returns Cancel.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Globalization
Public Class FrmTiempo
    Dim Inspector As String
    Dim OT As Integer
    Dim Sec As Integer
    Dim NuevaFechaHora As DateTime
    ReadOnly ciMX As New CultureInfo("es-MX")

    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        ' Releasing the mouse capture and sending this system command lets Windows drag the window
        ' while the left button is held on the panel, as if it were a title bar.
        SendMessage(Handle, &H112, &HF012, 0)
    End Sub
    Private Sub FrmTiempo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpHora.Format = DateTimePickerFormat.Custom
        dtpHora.CustomFormat = "hh:mm tt"
        dtpHora.ShowUpDown = True
        ' Enter saves and Esc cancels.
        Me.AcceptButton = BtnGrabar
        Me.CancelButton = btnCerrar
    End Sub
    Public Sub SetFechaHora(ByVal dt As DateTime)
        dtpFecha.Value = dt.Date
        ' The date and the time are split across two pickers, so 3/5 at 14:30 shows 3/5 in
        ' dtpFecha and today at 14:30 in dtpHora.
        dtpHora.Value = DateTime.Today + dt.TimeOfDay
    End Sub
    Public Sub SetOT(ByVal NoOT As Integer)
        OT = NoOT
    End Sub
    Public Sub SetSec(ByVal Secuencial As Integer)
        Sec = Secuencial
    End Sub
    Public Sub SetInspector(ByVal InspectorCal As String)
        Inspector = InspectorCal
        Inspec.Text = Inspector
    End Sub
    Public Function GetFechaHora() As DateTime
        Return dtpFecha.Value.Date + dtpHora.Value.TimeOfDay
    End Function
    Private Sub BtnGrabar_Click(sender As Object, e As EventArgs) Handles BtnGrabar.Click
        ' Takes the date part from dtpFecha and the time part from dtpHora, as GetFechaHora does.
        NuevaFechaHora = dtpFecha.Value.Date + dtpHora.Value.TimeOfDay

        Dim ColumnaDestino As String = Nothing

        ' The column name is placed directly into the SQL text, so only these four exact names
        ' reach it. Any other value shows a message, saves nothing and leaves the form open.
        Select Case GlobalVariables.VarColumna
            Case "HInicio"
                ColumnaDestino = "HInicio"
            Case "HTermino"
                ColumnaDestino = "HTermino"
            Case "HInicioTM"
                ColumnaDestino = "HInicioTM"
            Case "HTerminoTM"
                ColumnaDestino = "HTerminoTM"
            Case Else
                MessageBox.Show("Columna no válida: " & GlobalVariables.VarColumna)
                Exit Sub
        End Select

        Dim strSQL As String = $"UPDATE OTDet SET {ColumnaDestino} = @Fecha WHERE NoOT = @NoOT AND Sec = @Sec;"

        Using cnn As New SqlConnection(GlobalVariables.cstring)
            Using cmd As New SqlCommand(strSQL, cnn)
                ' HH gives a 24-hour clock, so 2:30 PM is sent as 14:30:00.
                cmd.Parameters.Add("@Fecha", SqlDbType.DateTime).Value = NuevaFechaHora.ToString("yyyy-MM-dd HH:mm:ss")
                cmd.Parameters.Add("@NoOT", SqlDbType.Int).Value = OT
                cmd.Parameters.Add("@Sec", SqlDbType.Int).Value = Sec
                cnn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Using

        ' Reached only after the update runs without an exception, even if no row matched NoOT and
        ' Sec.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
