' A dialog for entering or viewing a holiday date with a description and two checkboxes. When
' FECHA is set, Load reads that date's MOVIMIENTOS_FERIADOS row into the controls and locks the
' date box. On confirm, the form validates the input and closes with CANCELADO cleared; the form
' itself writes nothing to the database.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports Melrilia_Datos_TP.mTipos

Public Class frmMovimientos_feriados_grabar
    ''' <summary>
    ''' Stays True unless cmdGrabar passes every check, so closing the form any other way reports a
    ''' cancellation.
    ''' </summary>
    Public CANCELADO As Boolean = True
    ''' <summary>
    ''' Nothing means a new holiday; any other value selects the existing row to show.
    ''' </summary>
    Public FECHA As Object = Nothing
    Private Sub frmMovimientos_feriados_grabar_Load(sender As Object, e As EventArgs) Handles Me.Load
        If FECHA IsNot Nothing Then
            txtFecha.Enabled = False
            Using c As New SqlConnection(Melrilia_Datos_TP.CADENA_CONEXION_SQLSERVER)
                c.Open()
                Using m As New SqlCommand("SELECT * FROM MOVIMIENTOS_FERIADOS WHERE FECHA = @FECHA", c)
                    ' The date is matched as an eight-digit year-month-day string, not as a date
                    ' value.
                    m.Parameters.AddWithValue("@FECHA", Format(FECHA, "yyyyMMdd"))
                    Dim r As SqlDataReader = m.ExecuteReader
                    If r.Read() Then
                        txtFecha.Text = Format(FECHA, "dd/MM/yyyy")
                        txtDescripcion.Text = r.Item("DESCRIPCION").ToString
                        chkMasculinos.Checked = CBool(r.Item("MASCULINOS"))
                        chkFemeninos.Checked = CBool(r.Item("FEMENINOS"))
                    End If
                    r.Close()
                End Using
            End Using
        End If
    End Sub

    Private Sub txtDescripcion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescripcion.KeyPress
        KeyPressed(e, KeyPressedEnum.tMAYUS)
    End Sub

    Private Sub txtFecha_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFecha.KeyPress
        KeyPressed(e, KeyPressedEnum.tFECHA)
    End Sub

    Private Sub cmdGrabar_Click(sender As Object, e As EventArgs) Handles cmdGrabar.Click
        Dim f As DateTime
        If Not DateTime.TryParse(txtFecha.Text, f) Then
            MessageBox.Show("Fecha inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFecha.Focus() : Exit Sub
        End If
        If txtDescripcion.Text = "" Then
            MessageBox.Show("Falta la descripción.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtDescripcion.Focus() : Exit Sub
        End If
        ' Duplicates are only checked for new entries, because an existing entry's date box is
        ' disabled and cannot change.
        If FECHA Is Nothing AndAlso Melrilia_Datos_TP.oMOVIMIENTOS_FERIADOS.EXISTE(f) Then
            MessageBox.Show("Fecha existente.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFecha.Focus() : Exit Sub
        End If
        CANCELADO = False
        Me.Close()
    End Sub
End Class
