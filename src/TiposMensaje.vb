''' <summary>
''' Message kinds the forms pass to their own MensajeLocal(Mensaje, Tipo As Integer). Each value is
''' the number that form's Select Case turns into a colour: 1 shows the bar on red and 2 on green.
''' </summary>
Public Enum TIPO_MSJ
    ALERTA = 1
    EXITO = 2
End Enum

Public Enum TipoMsg
    Err = 1
    Confirm = 2
End Enum

Public Enum Tipo_Mensaje
    Falla = 1
    Correcto = 2
End Enum

''' <summary>
''' Danger is red and Ok green. The form has no case for Warning or Info, so they leave the bar as
''' it is; 3 is the number other forms show on yellow.
''' </summary>
Public Enum TipoAlerta
    Danger = 1
    Ok = 2
    Warning = 3
    Info = 4
End Enum
