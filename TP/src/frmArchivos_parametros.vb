' Shows the parameter sections as a tree whose icons mark which stored parameters are already
' filled in. Double-clicking a section opens its settings dialog modally, then the icons are
' recomputed from oTABLA_PARAMETROS so changes saved there show at once.
Imports Melrilia_Datos_TP

Public Class frmArchivos_parametros

    Public flag_reiniciar As Boolean = False

    Private Sub frmArchivosParametros_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        tv.ExpandAll()
        MostrarIconos()
        ' ExpandAll can leave the view scrolled away, so the root node is brought back into view
        ' afterwards.
        tv.Nodes("Nodo0").EnsureVisible()
    End Sub

    Private Sub tv_NodeMouseDoubleClick(sender As Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tv.NodeMouseDoubleClick
        Select Case e.Node.Name
            Case "NodoEstablecimiento"
                ' Each dialog is a default form instance; disposing it after ShowDialog makes the
                ' next access build a new one, so every opening starts with fresh state.
                With frmArchivos_parametros_establecimiento
                    .ShowDialog()
                    .Dispose()
                End With

            Case "NodoRelojesMonitor"
                With frmArchivos_parametros_relojes_monitor
                    .ShowDialog()
                    .Dispose()
                End With

            Case "NodoAlgoritmoHorariosFlexibles"
                With frmArchivos_parametros_algoritmo_horarios_flexibles
                    .ShowDialog()
                    .Dispose()
                End With

            Case "NodoRedondeo"
                With frmArchivos_parametros_redondeo
                    .ShowDialog()
                    .Dispose()
                End With

            Case "NodoJornadaFinSemana"
                With frmArchivos_parametros_jornadas_finsemana
                    .ShowDialog()
                    .Dispose()
                End With

        End Select
        ' Runs after any double-click, including nodes that open nothing, so the icons always
        ' match the current stored values.
        MostrarIconos()
    End Sub

    Private Sub cmdSalir_Click(sender As Object, e As EventArgs) Handles cmdSalir.Click
        Close()
    End Sub

    ''' <summary>
    ''' Image 1 marks a configured section and image 2 an empty one; SelectedImageIndex is set too
    ''' so the icon stays the same while the node is selected.
    ''' </summary>
    Private Sub MostrarIconos()
        'IMPRIME EL ICONO CORRESPONDIENTE EN FUNCION DE LA INFORMACION
        'CONTENIDA EN LA BASE DE DATOS DE LOS PARAMETROS
        '-------------------------------------------------------------------------------
        If oTABLA_PARAMETROS.NOMBRE_EMPRESA <> "" Then
            tv.Nodes(0).Nodes("NodoEstablecimiento").ImageIndex = 1
            tv.Nodes(0).Nodes("NodoEstablecimiento").SelectedImageIndex = 1
        Else
            tv.Nodes(0).Nodes("NodoEstablecimiento").ImageIndex = 2
            tv.Nodes(0).Nodes("NodoEstablecimiento").SelectedImageIndex = 2
        End If

        ' An algorithm type of 0 counts as not configured.
        If oTABLA_PARAMETROS.SELECT_TIPO_ALGORITMO_FLEXIBLE() <> 0 Then
            tv.Nodes(0).Nodes("NodoAlgoritmoHorariosFlexibles").ImageIndex = 1
            tv.Nodes(0).Nodes("NodoAlgoritmoHorariosFlexibles").SelectedImageIndex = 1
        Else
            tv.Nodes(0).Nodes("NodoAlgoritmoHorariosFlexibles").ImageIndex = 2
            tv.Nodes(0).Nodes("NodoAlgoritmoHorariosFlexibles").SelectedImageIndex = 2
        End If

        ' Decimal.MinValue from SELECT_REDONDEO_HORAS counts as no rounding stored.
        If oTABLA_PARAMETROS.SELECT_REDONDEO_HORAS() <> Decimal.MinValue Then
            tv.Nodes(0).Nodes("NodoRedondeo").ImageIndex = 1
            tv.Nodes(0).Nodes("NodoRedondeo").SelectedImageIndex = 1
        Else
            tv.Nodes(0).Nodes("NodoRedondeo").ImageIndex = 2
            tv.Nodes(0).Nodes("NodoRedondeo").SelectedImageIndex = 2
        End If
        '-------------------------------------------------------------------------------
    End Sub

End Class
