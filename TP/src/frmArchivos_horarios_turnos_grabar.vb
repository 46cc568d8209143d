' Dialog for editing one shift's description and six times: the entry window start, entry, entry
' window end, exit window start, exit and exit window end. Each time is typed as HH:MM text but
' passed in and out as minutes through the public fields. Load turns any preset minutes into HH:MM
' text. Saving, by button or F12, validates the text, converts it to minutes, and pushes later
' times forward by whole days so that the six stay in chronological order across midnight. Only a
' completed save clears CANCELADO before the form closes.
Imports Melrilia_Datos_TP

Public Class frmArchivos_horarios_turnos_grabar

  ' variables puesta para poder ver la salida del form
  Public CANCELADO As Boolean = True
  Public CODIGO As Short = 0
  ''' <summary>
  ''' Short.MinValue means "no value". Load fills the entry boxes only when HORA_ENTRADA
  ''' differs from it, and the exit boxes only when HORA_SALIDA does. The two window bounds of each
  ''' group are read without their own check.
  ''' </summary>
  Public HORA_ENTRADA As Short = Short.MinValue
  ''' <summary>
  ''' After a save these hold minutes counted from the midnight before the entry window start.
  ''' HORA_INICIA_ENTRADA is never shifted, but each later field may carry one or more added 1440s.
  ''' </summary>
  Public HORA_INICIA_ENTRADA As Short = Short.MinValue
  Public HORA_TERMINA_ENTRADA As Short = Short.MinValue
  Public HORA_SALIDA As Short = Short.MinValue
  Public HORA_INICIA_SALIDA As Short = Short.MinValue
  Public HORA_TERMINA_SALIDA As Short = Short.MinValue

  Private Sub frmArchivos_horarios_turnos_grabar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    '
    ' Inicializo los campos
    '
    If HORA_ENTRADA <> Short.MinValue Then
      ' Mod 1440 drops any day offset added on save. For example, 1445 gives 5, so 0 hours and 5
      ' minutes are shown as "00:05".
      Dim horas As Short = (HORA_ENTRADA Mod 1440) \ 60
      Dim minutos As Short = HORA_ENTRADA Mod 1440 - horas * 60
      txtHora_entrada.Text = Format(horas, "00") + ":" + Format(minutos, "00")

      ' No Mod here, because save never adds 1440 to this field.
      horas = HORA_INICIA_ENTRADA \ 60
      minutos = HORA_INICIA_ENTRADA - horas * 60
      txtHora_inicia_entrada.Text = Format(horas, "00") + ":" + Format(minutos, "00")

      horas = (HORA_TERMINA_ENTRADA Mod 1440) \ 60
      minutos = HORA_TERMINA_ENTRADA Mod 1440 - horas * 60
      txtHora_termina_entrada.Text = Format(horas, "00") + ":" + Format(minutos, "00")

    End If

    If HORA_SALIDA <> Short.MinValue Then
      Dim horas As Short
      Dim minutos As Short

      ' Exit times may sit on the following day. For example, 1800 gives 30 hours, which is 24 or
      ' more, so 1440 is taken off, leaving 360, shown as "06:00".
      If HORA_SALIDA \ 60 < 24 Then
        horas = HORA_SALIDA \ 60
        minutos = HORA_SALIDA - horas * 60
      Else
        horas = (HORA_SALIDA - 1440) \ 60
        minutos = HORA_SALIDA - 1440 - horas * 60
      End If

      txtHora_salida.Text = Format(horas, "00") + ":" + Format(minutos, "00")

      If HORA_INICIA_SALIDA \ 60 < 24 Then
        horas = HORA_INICIA_SALIDA \ 60
        minutos = HORA_INICIA_SALIDA - horas * 60
      Else
        horas = (HORA_INICIA_SALIDA - 1440) \ 60
        minutos = HORA_INICIA_SALIDA - 1440 - horas * 60
      End If

      txtHora_inicia_salida.Text = Format(horas, "00") + ":" + Format(minutos, "00")


      If HORA_TERMINA_SALIDA \ 60 < 24 Then
        horas = HORA_TERMINA_SALIDA \ 60
        minutos = HORA_TERMINA_SALIDA - horas * 60
      Else
        horas = (HORA_TERMINA_SALIDA - 1440) \ 60
        minutos = HORA_TERMINA_SALIDA - 1440 - horas * 60
      End If

      txtHora_termina_salida.Text = Format(horas, "00") + ":" + Format(minutos, "00")

    End If


  End Sub

  ''' <summary>
  ''' F12 runs the same validation and save path as the save button.
  ''' </summary>
  Private Sub frmArchivos_horarios_turnos_grabar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    If e.KeyCode = Keys.F12 Then
      cmdGrabar_Click(sender, e)
    End If
  End Sub

  Private Sub txtDescripcion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.GotFocus
    ' Selecting all on focus means typing replaces the whole value instead of inserting into it.
    txtDescripcion.SelectAll()
  End Sub

  Private Sub txtDescripcion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDescripcion.KeyPress
    KeyPressed(e, mTipos.KeyPressedEnum.Generico)
  End Sub

  Private Sub cmdGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrabar.Click
    '
    ' Valido el ingreso de los datos...
    '
    If txtDescripcion.Text = "" Then
      MessageBox.Show("Falta la descripción.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtDescripcion.Focus()
      Return
    End If

    ' Requiring at least five characters guarantees that the Substring(3, 2) calls below cannot
    ' run past the end of the text.
    If txtHora_entrada.Text.Length < 5 Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_entrada.Focus()
      Return
    End If

    If txtHora_inicia_entrada.Text.Length < 5 Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_inicia_entrada.Focus()
      Return
    End If

    If txtHora_termina_entrada.Text.Length < 5 Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_termina_entrada.Focus()
      Return
    End If

    If txtHora_salida.Text.Length < 5 Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_salida.Focus()
      Return
    End If

    If txtHora_inicia_salida.Text.Length < 5 Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_inicia_salida.Focus()
      Return
    End If

    If txtHora_termina_salida.Text.Length < 5 Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_termina_salida.Focus()
      Return
    End If

    ' Characters 0–1 are read as hours and 3–4 as minutes, and the separator at index 2 is never
    ' checked. For example, "07:45" yields 7 and 45. Parsing starts with the entry window start
    ' box, so a parse error focuses boxes in a different order than the length checks.
    Dim horaEntra As String = txtHora_inicia_entrada.Text.Substring(0, 2)
    Dim horaEntra_int As Short
    Dim minEntra As String = txtHora_inicia_entrada.Text.Substring(3, 2)
    Dim minEntra_int As Short

    If Not Short.TryParse(horaEntra, horaEntra_int) Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_inicia_entrada.Focus()
      Return
    End If

    If Not Short.TryParse(minEntra, minEntra_int) Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_inicia_entrada.Focus()
      Return
    End If

    horaEntra = txtHora_entrada.Text.Substring(0, 2)
    minEntra = txtHora_entrada.Text.Substring(3, 2)
    Dim horas_entrada As Short
    Dim min_entrada As Short

    If Not Short.TryParse(horaEntra, horas_entrada) Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_entrada.Focus()
      Return
    End If

    If Not Short.TryParse(minEntra, min_entrada) Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_entrada.Focus()
      Return
    End If

    horaEntra = txtHora_termina_entrada.Text.Substring(0, 2)
    minEntra = txtHora_termina_entrada.Text.Substring(3, 2)
    Dim horas_termina_entrada As Short
    Dim min_termina_entrada As Short

    If Not Short.TryParse(horaEntra, horas_termina_entrada) Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_termina_entrada.Focus()
      Return
    End If

    If Not Short.TryParse(minEntra, min_termina_entrada) Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_termina_entrada.Focus()
      Return
    End If

    horaEntra = txtHora_inicia_salida.Text.Substring(0, 2)
    minEntra = txtHora_inicia_salida.Text.Substring(3, 2)
    Dim horas_inicia_salida As Short
    Dim min_inicia_salida As Short

    If Not Short.TryParse(horaEntra, horas_inicia_salida) Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_inicia_salida.Focus()
      Return
    End If

    If Not Short.TryParse(minEntra, min_inicia_salida) Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_inicia_salida.Focus()
      Return
    End If

    horaEntra = txtHora_salida.Text.Substring(0, 2)
    minEntra = txtHora_salida.Text.Substring(3, 2)
    Dim horas_salida As Short
    Dim min_salida As Short

    If Not Short.TryParse(horaEntra, horas_salida) Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_salida.Focus()
      Return
    End If

    If Not Short.TryParse(minEntra, min_salida) Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_salida.Focus()
      Return
    End If

    horaEntra = txtHora_termina_salida.Text.Substring(0, 2)
    minEntra = txtHora_termina_salida.Text.Substring(3, 2)
    Dim horas_termina_salida As Short
    Dim min_termina_salida As Short

    If Not Short.TryParse(horaEntra, horas_termina_salida) Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_termina_salida.Focus()
      Return
    End If

    If Not Short.TryParse(minEntra, min_termina_salida) Then
      MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
      txtHora_termina_salida.Focus()
      Return
    End If

    ' Converts each time to minutes since midnight. For example, 21:30 becomes 21 * 60 + 30 =
    ' 1290.
    HORA_INICIA_ENTRADA = horaEntra_int * 60 + minEntra_int
    HORA_ENTRADA = horas_entrada * 60 + min_entrada
    HORA_TERMINA_ENTRADA = horas_termina_entrada * 60 + min_termina_entrada
    HORA_INICIA_SALIDA = horas_inicia_salida * 60 + min_inicia_salida
    HORA_SALIDA = horas_salida * 60 + min_salida
    HORA_TERMINA_SALIDA = horas_termina_salida * 60 + min_termina_salida

    ' Each block compares one time with the one before it. If it is earlier, the shift is taken to
    ' cross midnight, so that time and every later one move forward a day. A night shift of 21:30,
    ' 22:00, 22:30, 05:30, 06:00 and 06:30 starts as 1290, 1320, 1350, 330, 360 and 390. The block
    ' at the exit window start then lifts the last three to 1770, 1800 and 1830, and the later
    ' blocks find them in order.
    If HORA_ENTRADA < HORA_INICIA_ENTRADA Then
      HORA_ENTRADA += 1440
      HORA_TERMINA_ENTRADA += 1440
      HORA_INICIA_SALIDA += 1440
      HORA_SALIDA += 1440
      HORA_TERMINA_SALIDA += 1440
    End If

    ' Runs after the entry shift, so it compares against the already adjusted HORA_ENTRADA.
    If HORA_TERMINA_ENTRADA < HORA_ENTRADA Then
      HORA_TERMINA_ENTRADA += 1440
      HORA_INICIA_SALIDA += 1440
      HORA_SALIDA += 1440
      HORA_TERMINA_SALIDA += 1440
    End If

    If HORA_INICIA_SALIDA < HORA_TERMINA_ENTRADA Then
      HORA_INICIA_SALIDA += 1440

      HORA_SALIDA += 1440
      HORA_TERMINA_SALIDA += 1440
    End If

    If HORA_SALIDA < HORA_INICIA_SALIDA Then

      HORA_SALIDA += 1440
      HORA_TERMINA_SALIDA += 1440
    End If

    ' Last link in the chain: only the exit window end is left to move.
    If HORA_TERMINA_SALIDA < HORA_SALIDA Then

      HORA_TERMINA_SALIDA += 1440

    End If

    ' A single day shift cannot restore order when a parsed value exceeds a day. For example, a
    ' start of 30:00 (1800) with an entry of 00:10 (10) becomes 1450 after the shift, which is
    ' still earlier, so this message appears. On any failure the fields already hold the new
    ' minute values, and CANCELADO stays True.
    If HORA_ENTRADA < HORA_INICIA_ENTRADA Then
      MostrarError("Hora de entrada anterior a la hora de inicio de entrada.", "ARCHIVOS > HORARIOS > TURNOS > Grabar", "")
      txtHora_entrada.Focus()
      Return
    End If

    If HORA_TERMINA_ENTRADA < HORA_ENTRADA Then
      MostrarError("Hora que termina la entrada anterior a la hora de entrada.", "ARCHIVOS > HORARIOS > TURNOS > Grabar", "")
      txtHora_termina_entrada.Focus()
      Return
    End If

    If HORA_INICIA_SALIDA < HORA_TERMINA_ENTRADA Then
      MostrarError("Hora que inicia la salida anterior a la hora que termina la entrada.", "ARCHIVOS > HORARIOS > TURNOS > Grabar", "")
      txtHora_inicia_salida.Focus()
      Return
    End If

    If HORA_SALIDA < HORA_INICIA_SALIDA Then
      MostrarError("Hora de salida anterior a la hora que inicia la salida.", "ARCHIVOS > HORARIOS > TURNOS > Grabar", "")
      txtHora_inicia_salida.Focus()
      Return
    End If

    If HORA_TERMINA_SALIDA < HORA_SALIDA Then
      MostrarError("Hora que termina la salida anterior a la hora de salida.", "ARCHIVOS > HORARIOS > TURNOS > Grabar", "")
      txtHora_termina_salida.Focus()
      Return
    End If

    ' Closing a modal dialog keeps the instance alive, so the caller can read CANCELADO and the
    ' minute fields after the dialog closes.
    CANCELADO = False
    Me.Close()
  End Sub

  Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
    ' Marks the dialog as dismissed even if an earlier value had been assigned.
    CANCELADO = True
    Me.Close()
  End Sub

  Private Sub txtDescripcion_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.LostFocus
    ' Trimming on leaving the box turns a description of only spaces into an empty one, which the
    ' save check then rejects.
    txtDescripcion.Text = txtDescripcion.Text.Trim
  End Sub

  Private Sub txtHora_entrada_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHora_entrada.GotFocus
    txtHora_entrada.SelectAll()
  End Sub

  Private Sub txtHora_entrada_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHora_entrada.KeyPress
    ' Each time box routes keystrokes through the same shared filter as the description box.
    KeyPressed(e, mTipos.KeyPressedEnum.Generico)
  End Sub

  Private Sub txtHora_salida_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHora_salida.GotFocus
    txtHora_salida.SelectAll()
  End Sub

  Private Sub txtHora_salida_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHora_salida.KeyPress
    KeyPressed(e, mTipos.KeyPressedEnum.Generico)
  End Sub

  Private Sub txtHora_inicia_entrada_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHora_inicia_entrada.GotFocus
    txtHora_inicia_entrada.SelectAll()
  End Sub

  Private Sub txtHora_inicia_entrada_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHora_inicia_entrada.KeyPress
    KeyPressed(e, mTipos.KeyPressedEnum.Generico)
  End Sub

  Private Sub txtHora_termina_entrada_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHora_termina_entrada.GotFocus
    txtHora_termina_entrada.SelectAll()
  End Sub

  Private Sub txtHora_termina_entrada_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHora_termina_entrada.KeyPress
    KeyPressed(e, mTipos.KeyPressedEnum.Generico)
  End Sub

  Private Sub txtHora_inicia_salida_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHora_inicia_salida.GotFocus
    txtHora_inicia_salida.SelectAll()
  End Sub

  Private Sub txtHora_inicia_salida_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHora_inicia_salida.KeyPress
    KeyPressed(e, mTipos.KeyPressedEnum.Generico)
  End Sub

  Private Sub txtHora_termina_salida_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHora_termina_salida.GotFocus
    ' Every time box selects its whole content on focus, like the description box.
    txtHora_termina_salida.SelectAll()
  End Sub

  Private Sub txtHora_termina_salida_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHora_termina_salida.KeyPress
    KeyPressed(e, mTipos.KeyPressedEnum.Generico)
  End Sub
End Class
