Imports Melrilia_Datos_TP

''' <summary>
''' The area dialog over TABLA_GRUPOS: CANCELADO, PARAMETRO_CODIGO, txtCodigo and txtDescripcion as there.
''' </summary>
Public Class frmArchivos_tabla_grupos_grabar
    Inherits frmArchivos_tabla_areas_grabar

    Public Sub New()
        MyBase.New()
        Me.Name = "frmArchivos_tabla_grupos_grabar"
        Me.Text = "Grupo"
        Me.Label3.Text = "Grupo"
        Me.Label4.Text = "Ingrese el código y la descripción del grupo."
    End Sub

    Protected Overrides ReadOnly Property CADENA_SELECT As String = oTABLA_GRUPOS.CADENA_SELECT

    Protected Overrides Function EXISTE(ByVal codigo As String) As Boolean
        Return oTABLA_GRUPOS.EXISTE(codigo)
    End Function

    ' The code is a number: the search filters compare it unquoted and the reports keep it as Int16.
    Protected Overrides Function CodigoValido() As Boolean
        Return Short.TryParse(txtCodigo.Text, New Short)
    End Function

End Class
