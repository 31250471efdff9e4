Namespace Procesos

    Public Class Mensaje

        ''' <summary>
        ''' Advertencia shows the message bar on red and Informacion on green.
        ''' </summary>
        Public Enum Tipos
            Advertencia = 1
            Informacion = 2
        End Enum

    End Class

End Namespace
