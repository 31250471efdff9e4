''' <summary>
''' Produces barcode and serial strings. GenerarCodBarraEAN_UPC_SCC joins a random digit string from
''' GenerarCadenaNumerica with the check digit from CalcualDigitoControl. CrearCodigoBarrasPeso lays
''' out a weighed-item code from a ConfiguracionBalanza and finishes with the same check digit. The
''' serial generators pick characters from lists of character codes: all except GenerarSerial take
''' their indices from ObtenerIndiceAleatorio, while GenerarSerial uses System.Random. Every member
''' is Shared and no state is kept between calls.
''' </summary>
Public Class CodeBars

    ''' <summary>
    ''' BaseCodebar is the count of random digits: 12 gives 12 random digits plus the check digit,
    ''' 13 characters in all.
    ''' </summary>
    Public Shared Function GenerarCodBarraEAN_UPC_SCC(ByVal BaseCodebar As Integer)
        Dim Cadena As String = GenerarCadenaNumerica(BaseCodebar)
        Dim CodigoGenerado As String = ""

        CodigoGenerado = CalcualDigitoControl(Cadena)

        Return Cadena + CodigoGenerado
    End Function

    ''' <summary>
    ''' Weights digits from the right: the rightmost digit and every second one leftward count three
    ''' times, the rest once. For "123" that is 3×3 + 2 + 1×3 = 14, and (10 − 4) Mod 10 = 6, so "6"
    ''' is returned. A non-digit character makes Convert.ToInt32 throw.
    ''' </summary>
    Public Shared Function CalcualDigitoControl(ByVal Barra As String)
        Dim IValor As Integer = 0
        Dim ITotalSuma As Integer = 0
        Dim IMultiplicador As Integer

        For i As Integer = Barra.Length To 1 Step -1
            IValor = Convert.ToInt32(Barra.Substring(i - 1, 1))

            If ((Barra.Length - (i) + 1) Mod 2) <> 0 Then
                ITotalSuma += IValor * 3
            Else
                ITotalSuma += IValor
            End If
        Next

        ' The outer Mod 10 turns a sum that is already a multiple of ten into 0 rather than 10, so
        ' an empty input yields "0".
        IMultiplicador = ((10 - (ITotalSuma Mod 10)) Mod 10)
        Return IMultiplicador.ToString
    End Function


    ''' <summary>
    ''' Digits are kept and other characters are replaced by their Asc code. A hyphen is dropped
    ''' unless it comes first, because the first branch turns it into 45. The result is then padded
    ''' or cut to largocadena.
    ''' </summary>
    Public Shared Function ConvertToASCII(ByVal cadena As String, ByVal largocadena As Integer)
        Dim arraycaracter(Len(cadena) - 1) As String

        For i = 1 To Len(cadena)
            arraycaracter(i - 1) = Mid(cadena, i, 1)
        Next

        Dim p As String = ""
        Dim parte As String

        For i = 0 To arraycaracter.Count - 1
            If p = "" Then
                If IsNumeric(arraycaracter(i)) = True Then
                    p = arraycaracter(i) & ""
                Else
                    p = Asc(arraycaracter(i)) & ""
                End If
            Else
                If IsNumeric(arraycaracter(i)) = True Then
                    p += arraycaracter(i)
                Else
                    If arraycaracter(i) = "-" Then
                        p = p
                    Else
                        p &= Asc(arraycaracter(i))
                    End If
                End If
            End If
        Next

        ' Zeros are inserted after the first character, not at the front: "655" with largocadena 5
        ' becomes "6055", then "60055". An empty string grows from "0" in the same way.
        While (p.Length < largocadena)

            Dim cara As String = Mid(p, 1, 1)
            If p.Length < 2 Then
                parte = ""
            Else
                parte = Mid(p, 2, p.Length)
            End If
            p = cara + CStr(0) + parte
        End While

        If p.Length > largocadena Then
            p = p.Substring(0, largocadena)
        End If

        Return p
    End Function

    ''' <summary>
    ''' Genera una cadna aleatoria numerica con el número de caracteres a definir
    ''' </summary>
    ''' <param name="Longitud" >Cantidad de digito a generar 9 para el codigo de barras</param>
    Public Shared Function GenerarCadenaNumerica(ByVal Longitud As Integer)
        Dim AlphaCharacters As New Random
        Dim AlphaCadena As New List(Of Integer)
        Dim CadenaInt As Integer
        Dim sb As New System.Text.StringBuilder

        ' Codes 48 to 57 are the ASCII digits, so every character is a decimal digit.
        For i = 48 To 57
            AlphaCadena.Add(i)
        Next

        For i = 1 To Longitud 'Numero de Caracteres
            CadenaInt = ObtenerIndiceAleatorio(AlphaCadena.Count)
            sb.Append(Chr(AlphaCadena(CadenaInt)))
        Next

        Return sb.ToString
    End Function


    ''' <summary>
    '''  Genera un cadna aleatoria (letras y Números) con el número de caracteres a definir
    ''' </summary>
    Public Shared Function GenerarSerial()
        Dim AlphaCharacters As New Random
        Dim AlphaCadena As New List(Of Integer)
        Dim CadenaInt As Integer
        Dim sb As New System.Text.StringBuilder

        For i = 48 To 57
            AlphaCadena.Add(i)
        Next

        For i = 97 To 122
            AlphaCadena.Add(i)
        Next

        For i = 65 To 90
            AlphaCadena.Add(i)
        Next

        ' 14 characters drawn from 62: digits plus lowercase and uppercase letters.
        For i = 1 To 14 'Numero de Caracteres
            CadenaInt = AlphaCharacters.Next(0, AlphaCadena.Count)
            'Codigo de Barras Char
            sb.Append(Chr(AlphaCadena(CadenaInt)))
        Next

        Return sb.ToString
    End Function


    ''' <summary>
    '''  Genera un cadna aleatoria (letras mayúsculas y Números) con el número de caracteres a definir
    ''' </summary>
    Public Shared Function GenerarSerialGiftCard()
        Dim AlphaCadena As New List(Of Integer)
        Dim CadenaInt As Integer
        Dim sb As New System.Text.StringBuilder

        For i = 48 To 57
            AlphaCadena.Add(i)
        Next

        For i = 65 To 90
            AlphaCadena.Add(i)
        Next

        For i = 1 To 14 'Numero de Caracteres
            CadenaInt = ObtenerIndiceAleatorio(AlphaCadena.Count)
            'Codigo de Barras Char
            sb.Append(Chr(AlphaCadena(CadenaInt)))
        Next

        Return sb.ToString
    End Function

    ''' <summary>
    ''' Genera un cadena aleatoria numerica con el numero de caracters a definir
    ''' </summary>
    Public Shared Function GenerarSerialWallet()
        Dim AlphaCadena As New List(Of Integer)
        Dim CadenaInt As Integer
        Dim sb As New System.Text.StringBuilder

        For i = 48 To 57
            AlphaCadena.Add(i)
        Next

        For i = 1 To 20 'Numero de Caracteres
            CadenaInt = ObtenerIndiceAleatorio(AlphaCadena.Count)
            'Codigo de Barras Char
            sb.Append(Chr(AlphaCadena(CadenaInt)))
        Next

        Return sb.ToString
    End Function

    ''' <summary>
    ''' Turns four random bytes into an unsigned 32-bit number and takes it Mod maximo, giving 0 to
    ''' maximo − 1. A maximo of zero makes the Mod throw. A new generator is created and disposed on
    ''' each call.
    ''' </summary>
    Private Shared Function ObtenerIndiceAleatorio(ByVal maximo As Integer) As Integer
        Dim buffer(3) As Byte
        Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
            rng.GetBytes(buffer)
        End Using
        Return CInt(BitConverter.ToUInt32(buffer, 0) Mod CUInt(maximo))
    End Function

    ''' <summary>
    ''' Función para Generar Codbarra Tipo128 - código ColorArticulo-CodTalla-CodArticulo
    ''' </summary>
    Public Shared Function GenerarCodBarra_CODE128_TallaColor(ByVal CodArticulo As String, ByVal CodTalla As String, ByVal CodColor As String)
        ' The output order is color, size, article, the reverse of the parameter order.
        Return CodColor + "-" + CodTalla + "-" + CodArticulo
    End Function

    ''' <summary>
    ''' Fills a zero body one shorter than LongCodBarra, then overwrites the start code, article and
    ''' weight at their 1-based positions. With the default configuration, article 123 and weight
    ''' 1.25, the body goes "200000000000", "200012300000", "200012301250"; the check digit is 6,
    ''' giving "2000123012506". Any exception returns an empty string.
    ''' </summary>
    Public Shared Function CrearCodigoBarrasPeso(ByVal config As ConfiguracionBalanza, ByVal codigoArticulo As Integer, ByVal peso As Decimal) As String
        Dim codigoBarras As String


        Try
            ' Crear el código de barras
            Dim longitudFormatoSinDigitoVerificador As Integer = config.LongCodBarra - 1
            Dim formatoBase As New System.Text.StringBuilder(New String("0"c, longitudFormatoSinDigitoVerificador))

            ' Agregar el código de inicio
            Dim codigoInicio As String = config.CodInicio.ToString()
            ' Each Replace matches the exact text currently in the target span, so it overwrites
            ' that span in place.
            formatoBase.Replace(formatoBase.ToString().Substring(0, codigoInicio.Length), codigoInicio, 0, codigoInicio.Length)

            ' Agregar el código del artículo
            Dim codigoArticuloTexto As String = codigoArticulo.ToString().PadLeft(config.LongCodArt, "0"c)
            ' PadLeft never shortens, so an article with more digits than LongCodArt throws here,
            ' and the Catch returns an empty string.
            If codigoArticuloTexto.Length > config.LongCodArt Then
                Throw New Exception("El código de artículo excede la longitud permitida.")
            End If


            Dim posicionCodArt As Integer = config.PosicionIniCodArt - 1
            'agregando el articulo en su posicion
            formatoBase.Replace(formatoBase.ToString().Substring(posicionCodArt, config.LongCodArt), codigoArticuloTexto, posicionCodArt, config.LongCodArt)

            ' Agregar el peso
            Dim longitudPeso As Integer = config.LongPesoArt
            Dim factorDecimales As Integer = CInt(Math.Pow(10, config.CantValoresDecimales))
            ' Scales by 10 to the power of CantValoresDecimales and rounds, with midpoints going
            ' to even. A scaled weight longer than LongPesoArt is not rejected; its Replace writes
            ' the longer text and lengthens the body.
            Dim pesoEntero As Integer = Convert.ToInt32(Math.Round(peso * factorDecimales, 0))
            ' Formatear el peso para que tenga el formato requerido
            Dim pesoFormateado As String = pesoEntero.ToString().PadLeft(longitudPeso, "0"c)

            Dim posicionInicioPeso As Integer = config.PosicionIniPesoArt - 1
            'Agregando el peso en su posicion
            formatoBase.Replace(formatoBase.ToString().Substring(posicionInicioPeso, longitudPeso), pesoFormateado, posicionInicioPeso, longitudPeso)

            ' Calcular el dígito verificador
            Dim codigoSinVerificador As String = formatoBase.ToString()
            ' A start code of 0 with length 12 pads the 11-character body to 12, so the result has
            ' 13 characters.
            If config.CodInicio = 0 AndAlso config.LongCodBarra = 12 Then
                longitudFormatoSinDigitoVerificador += 1
            End If
            If codigoSinVerificador.Length < longitudFormatoSinDigitoVerificador Then
                codigoSinVerificador = codigoSinVerificador.PadLeft(longitudFormatoSinDigitoVerificador, "0"c)
            End If

            Dim digitoVerificador As Integer = CalcualDigitoControl(codigoSinVerificador)
            codigoBarras = codigoSinVerificador + digitoVerificador.ToString()

        Catch ex As Exception
            codigoBarras = ""
        End Try

        Return codigoBarras
    End Function

End Class
