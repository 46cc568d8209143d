''' <summary>
''' The system's enumerations. Values stored in the database are the TIPO keys of the TIPOS_* tables (TP.sql and
''' the oTIPOS_* CREATE members), except TiposDiaSemanaENUM, which numbers as DayOfWeek (Domingo = 0) while
''' TIPOS_DIA_SEMANA numbers as DATEPART(dw) (DOMINGO = 1).
''' </summary>
Public Module mTipos

    Public Enum TiposSexoENUM As Byte
        Masculino = 1
        Femenino = 2
    End Enum

    ''' <summary>The values the punch import writes: 0 unknown, 1 entry, 2 exit.</summary>
    Public Enum TiposFichadaENUM As Byte
        SinDeterminar = 0
        Entrada = 1
        Salida = 2
    End Enum

    ''' <summary>0 is left free: it means "no filter" in the punch search.</summary>
    Public Enum TiposRegistroFichadaENUM As Byte
        FICHADA_MANUAL = 1
        FICHADA_IMPORTADA = 2
    End Enum

    Public Enum TiposJustificacionENUM As Byte
        LlegadaTarde = 1
        SalidaAnticipada = 2
        Ausencia = 3
    End Enum

    Public Enum TiposRelojENUM As Short
        Cotelec = 1
        ZK = 2
        ANVIZ = 3
    End Enum

    ''' <summary>Same numbering as System.DayOfWeek.</summary>
    Public Enum TiposDiaSemanaENUM
        Domingo = 0
        Lunes = 1
        Martes = 2
        Miercoles = 3
        Jueves = 4
        Viernes = 5
        Sabado = 6
    End Enum

    ''' <summary>0 = no schedule (not processed). NORMAL and DIURNO are the fixed schedule.</summary>
    Public Enum TiposHorarioENUM As Byte
        SinHorario = 0
        Fijo = 1
        Flexible = 2
        FijoFlexible = 3
        NORMAL = Fijo
        DIURNO = Fijo
    End Enum

    Public Enum TiposHoraFinSemanaENUM As Byte
        Normales = 1
        Extraordinaria = 2
    End Enum

    ''' <summary>
    ''' Only values above SalidaFalta are punch exceptions.
    ''' </summary>
    Public Enum TiposApareoFichadas As Byte
        Apareo = 1
        ApareoSalida = 2
        EntradaFalta = 3
        SalidaFalta = 4
        intermedia = 5
        FichadaDuplicada = 6
        EntradaSinApareo = 7
        SalidaActiva = 8
        SalidaAnticipada = 9
        PendienteDeterminacion = 10
    End Enum

    Public Enum TiposLapsoTrabajadoENUM As Byte
        Noche = 1
        HoraExtraSimple = 2
        HoraExtraDobre = 3
        HoraExtraSimpleSabado = 4
        HoraExtraDobreSabado = 5
    End Enum

    ''' <summary>
    ''' Algorithm for flexible schedules (TABLA_PARAMETROS.TIPO_ALGORITMO_FLEXIBLE); 0 = not chosen.
    ''' Manual pairs by the punch type; any other value pairs without it.
    ''' </summary>
    Public Enum TiposAlgoritmosFlexibleENUM As Byte
        Manual = 1
        Inteligente = 2
    End Enum

    ''' <summary>The same TIPOS_ALGORITMO_FLEXIBLE codes, under the name the migrations use.</summary>
    Public Enum TIPO_ALGORITMO_FLEXIBLE As Byte
        ENTRADA_SALIDA = 1
        CALCULO_FLEXIBLE = 2
    End Enum

    ''' <summary>What a field accepts while typing (TP.Module1.KeyPressed).</summary>
    Public Enum KeyPressedEnum
        KEY_NUMEROS = 1
        KEY_NUMEROS_ENTEROS = 2
        KEY_TEXTOS = 3
        Alfanumerico
        AllEnum
        DateEnum
        Date_Vacia
        DATO_LISTA
        DATO_NUMERO_ENTERO
        DATO_TEXTO_SIN_INVALIDOS
        decimales_positivos
        ENTERO
        FECHA
        Generico
        Horas
        [INTEGER]
        INTEGER_SHORT
        KeyPressedNumerico
        NormalABM
        NUMERICO
        numeros
        NumerosEntero
        SoloNumerosEnteros
        SoloNumeros_Y_BarraOblicua
        SOLO_LETRA_Y_ESPACIO
        SOLO_NUMERO_Y_BARRA
        SOLO_NUMERO_Y_LETRA_SIN_MAYUSCULAS
        STRING_NOMBRE
        Texto
        tFECHA
        tMAYUS
        Type_Legajo
        Type_Letras
        Type_Numeros
    End Enum

End Module
