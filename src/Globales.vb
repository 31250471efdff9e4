Imports System.Environment

Imports System.IO
Imports System.Xml.XPath
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml
Imports System.Windows.Forms
Imports System.Text.RegularExpressions
Imports ClosedXML
Imports System.Diagnostics
Imports System.Reflection
Imports System.Globalization
Imports NORVALOR.Comunes
Imports NORVALOR.Entidades
Imports BELRINIA.GDotnet.Reader.Api
Imports Newtonsoft

''' <summary>
''' A Module's members are shared by the whole process, so these fields act as global state. Forms
''' read and write them directly, and several helpers below depend on them, such as the ConfigPOS
''' settings and the culture objects that SetCultureInfo fills in.
''' </summary>
Module Globales

    ''' <summary>
    ''' Kinds for a form's MensajeLocal: Advertencia (1) shows the bar on red and Exito (2) on green.
    ''' </summary>
    Friend Enum TipoMensaje
        Advertencia = 1
        Exito = 2
    End Enum

    ''' <summary>
    ''' ResultadoAuditoria is overwritten on each CreateAuditoria call with the web service's reply,
    ''' so it reflects only the most recent audit write.
    ''' </summary>
    Friend TipoForm, ResultadoAuditoria As String
    Friend ModificaPermisos As Boolean
    ''' <summary>
    ''' CerrarSplashRobusto writes this file in the program folder to ask the splash process started
    ''' by Show_Progress to close. Neither routine ends that process directly.
    ''' </summary>
    Private ReadOnly CERRAR_SPLASH_SIGNAL As String = My.Application.Info.DirectoryPath & "\Slash_Finished.sig"
    ''' <summary>
    ''' These are user32 entry points declared through their ANSI aliases. Handles and long values
    ''' travel as 32-bit Integers.
    ''' </summary>
    Public Declare Function GetClassLong Lib "user32" Alias "GetClassLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    Public Declare Function GetDesktopWindow Lib "user32" Alias "GetDesktopWindow" () As Integer
    Public Declare Function SetClassLong Lib "user32" Alias "SetClassLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    Public Declare Function SetWindowLong Lib "user32" Alias "SetWindowLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer

    ''' <summary>
    ''' This is the single web-service proxy shared by the module. GetServerTimeOrDefault and
    ''' CreateAuditoria both call through it.
    ''' </summary>
    Friend Ws As New Servicio.BACKOFFICEWS
    ''' <summary>
    ''' Settings read here include RedondearPreciosExactos in IsRedondearMonto and
    ''' InfoCulturalSistema in SetCultureInfo. VerificaLogoReporte both reads and may rewrite
    ''' LogoReportes.
    ''' </summary>
    Friend ConfigPOS As New ConfiguracionPOS
    Friend ConfigEmpresa As New Empresa


    Friend Autorizado As Boolean = False

    Friend Server As String

    Friend NombreServidor As String
    Friend Reporte As String

    Friend Reporte1 As String
    Friend Reporte2 As String
    Friend OrientacionEtiq As String

    ''' <summary>
    ''' Both culture fields stay Nothing until SetCultureInfo runs. If that routine fails partway,
    ''' USAFormat, which is assigned last, can remain Nothing.
    ''' </summary>
    Friend VenezuelaFormat As CultureInfo
    Friend USAFormat As CultureInfo

    Friend Ds_GBusqueda As New DataSet

    Friend Usuario As String = ""
    Friend Nom_Usuario As String = ""

    Friend Nivel_Usuario As String = ""
    Friend Jerarquia_Usuario As Integer = 0

    ''' <summary>
    ''' This one Process object is reused by every Show_Progress call and inspected by
    ''' CerrarSplashRobusto.
    ''' </summary>
    Friend myprocess As New Process
    Friend Data_Reporte As New DataSet
    Friend Data_Reporte1 As New DataSet
    Friend Data_Reporte2 As New DataSet

    Friend FidelizacionPorNivel As Boolean = False
    Friend AutoFidelizarCliente As Boolean = False

    ''' <summary>
    ''' The keys follow System.DayOfWeek numbering, with Sunday as 0 and Saturday as 6. So
    ''' CInt(fecha.DayOfWeek) indexes the dictionary directly; for example, a Wednesday gives 3 and
    ''' "Miercoles".
    ''' </summary>
    Friend diccionarioDias As New Dictionary(Of Integer, String) From {
                                                                {1, "Lunes"},
                                                                {2, "Martes"},
                                                                {3, "Miercoles"},
                                                                {4, "Jueves"},
                                                                {5, "Viernes"},
                                                                {6, "Sabado"},
                                                                {0, "Domingo"}}

    'Formatos de imagen permitidos, estos tienen que estar en a lista adicional es nesario agregarlo en todos los metodos
    '-->Convertir Imaen a Bytes
    '-->Convertir Bytes a Imagen
    '--> Verificar Tamaño permitdio
    Friend FormatoImagen As New List(Of String) From {
        ".JPG",
        ".JPEG",
        ".PNG",
        ".GIF",
        ".ICO",
        ".BMP",
        ".SVG",
        ".CUR",
        ".WMF"}

    ''' <summary>
    ''' VerificaLogoReporte accepts only these extensions. Callers upper-case the extension before
    ''' calling Contains, so ".png" and ".PNG" both match.
    ''' </summary>
    Friend FormatoImagenCrystal As New List(Of String) From {
        ".JPG",
        ".JPEG",
        ".PNG",             '(Soporte parcial)
        ".BMP",
        ".WMF"}

    Friend PuertoAbierto As Boolean = False
    Friend RFID As New GDotnet.Reader.Api.RFID_GReader

#Region "Mensajes del Sistema 2023"

    Friend msg_app_error As String = "Error de aplicación"
    Friend msg_success As String = "Operación finalizada con éxito"
    Friend msg_user_error As String = "Error de usuario"
    Friend msg_processing As String = "Procesando transacción"

    Friend msg_BPSAP As String = "Registrando cliente en SAP"
    Friend msg_loading As String = "Cargando informe"
    Friend msg_loading_Stock_Whs As String = "Cargando información"
    Friend msg_app_save_error As String = "Error guardando datos"
    Friend msg_app_delete_error As String = "Error eliminando datos"
    Friend msg_connecting As String = "Intentando conectar al servidor"
    Friend msg_error_password As String = "Las contraseñas no coinciden"
    Friend msg_wrong_login As String = "Usuario o contraseña incorrectos"
    Friend msg_login_error As String = "Error de inicio de sesión"
    Friend msg_soft As String = "Mensaje del sistema"
    Friend msg_cannot_erase_all As String = "No puede borrar toda la lista de servidores" & vbNewLine & vbNewLine & "Debe existir al menos 1 servidor para conectar"
    Friend msg_user_error_write As String = "Ya existe un encargado en la tienda"

#End Region

#Region "Metodos de Tiempo de Ejecucion"

    ''' <summary>
    ''' Any failure reaching the service, of whatever exception type, silently falls back to the
    ''' local clock. Callers cannot tell which source produced the value.
    ''' </summary>
    Friend Function GetServerTimeOrDefault() As DateTime
        Try
            Return Ws.GetFechaServidor()
        Catch
            Return DateTime.Now
        End Try
    End Function

    ''' <summary>
    ''' The boundary counts as expired: when FechaActual equals FechaVence to the tick, the result
    ''' is True.
    ''' </summary>
    Friend Function VerificaVencimiento(ByVal FechaActual As DateTime, ByVal FechaVence As DateTime) As Boolean

        If FechaActual >= FechaVence Then
            Return True
        Else
            Return False
        End If

    End Function

#End Region

#Region "Metodos de Tiempo de Ejecucion"

    ''' <summary>
    ''' Newtonsoft's DeserializeXmlNode needs a single root property. The incoming object's outer
    ''' braces are therefore stripped and its members are re-wrapped under "rootNode".
    ''' </summary>
    Function convertJsonStringToDataSet(ByVal jsonString As String) As DataSet
        Dim xd As New XmlDocument()
        ' For example, {"a":1,"b":2} becomes { "rootNode": {"a":1,"b":2} }, which deserializes to
        ' <rootNode><a>1</a><b>2</b></rootNode>.
        jsonString = "{ ""rootNode"":   {" + jsonString.Trim().TrimStart("{").TrimEnd("}") + "} }"
        xd = Newtonsoft.Json.JsonConvert.DeserializeXmlNode(jsonString)
        Dim ds As New DataSet()
        ' ReadXml infers the schema from the XML. In the example above this yields a table named
        ' rootNode with columns a and b; repeated child elements become child tables.
        ds.ReadXml(New XmlNodeReader(xd))
        Return ds
    End Function


    ''' <summary>
    ''' The result is 15 days plus one for each full year between the two dates. If FechaFin is
    ''' earlier than FechaInicio, the year count goes negative and the total falls below 15.
    ''' </summary>
    Friend Function ContarDiasVacaciones(ByVal FechaInicio As DateTime, ByVal FechaFin As DateTime) As Integer
        Dim DiasVac As Integer = 15
        Dim AniosVac As Integer
        ' DateDiff with "yyyy" counts calendar-year boundaries crossed, not full years. A span
        ' from June to March three calendar years later therefore reports 3.
        AniosVac = (DateDiff("yyyy", FechaInicio, FechaFin))
        ' This corrects the count back to completed years. In the June-to-March example the third
        ' anniversary falls after FechaFin, so the count drops to 2 and the method returns 17.
        If FechaInicio.AddYears(AniosVac) > FechaFin Then AniosVac -= 1
        DiasVac = DiasVac + AniosVac
        Return DiasVac
    End Function

#End Region

#Region "Rutinas del Sistema"

    ''' <summary>
    ''' The sender is late-bound and must expose Items.Add, as a ComboBox or ListBox does. Printer
    ''' names are appended without clearing Items, so a second call lists each printer twice.
    ''' </summary>
    Sub obtener_impresoras(ByVal sender As Object)
        Dim print As New System.Drawing.Printing.PrintDocument()
        Dim defaultprint As String = print.PrinterSettings.PrinterName
        Dim i As Integer
        For i = 0 To Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
            sender.Items.Add(Drawing.Printing.PrinterSettings.InstalledPrinters.Item(i).ToString)
        Next

    End Sub

#End Region

#Region "Funciones"

    ''' <summary>
    ''' This works on character codes as seen in KeyPress handling. A digit returns its own code,
    ''' for example '5' returns 53, while any other character returns 0 so the caller can reject it.
    ''' </summary>
    Friend Function SoloNumeros(ByVal Keyascii As Short) As Short

        If InStr("1234567890", Chr(Keyascii)) = 0 Then
            SoloNumeros = 0
        Else
            SoloNumeros = Keyascii
        End If

        ' Keys.Back (8) and Keys.Enter (13) equal the ASCII backspace and carriage-return codes.
        ' These two are let through after the digit test has set them to 0.
        Select Case Keyascii
            Case Keys.Back
                SoloNumeros = Keyascii
            Case Keys.Enter
                SoloNumeros = Keyascii
        End Select

    End Function

    ''' <summary>
    ''' The method splits a code into a text prefix and a trailing number, adds or subtracts one,
    ''' and zero-pads back to the original digit count. For example, "FAC0099" with "SUMA" gives
    ''' "FAC0100", and "A0010" with any other Tipo gives "A0009".
    ''' </summary>
    Friend Function IncDecFunc(ByVal Number As String, ByVal Tipo As String) As String

        Dim Num As New Long
        Dim CodeAlfa As String = ""
        Dim CodeNum As String = ""
        Dim Largo = 0
        Dim J As Integer = 0
        Dim INum As Integer = 0
        Dim Letra As String = ""
        Dim Temp As String = ""
        Dim NumTemp As String = ""


        Largo = Len(Number)
        ' The scan runs from the last character leftwards, collecting digits until the first
        ' non-digit. That non-digit and everything before it becomes CodeAlfa.
        For J = 1 To Largo
            Temp = Mid$(Number, Largo - J + 1, 1)
            If IsNumeric(Temp) And Temp <> "-" Then
                NumTemp = NumTemp & Mid$(Number, Largo - J + 1, 1)
            Else
                CodeAlfa = Mid$(Number, 1, Largo - J + 1)
                ' CodeNum is everything after the first non-digit found from the right. For
                ' "FAC0099" the scan stops at "C", so CodeAlfa is "FAC" and CodeNum is "0099".
                CodeNum = Mid$(Number, ((Largo) - J) + 1 + 1, (Largo) - ((Largo - J) + 1))
                ' Setting the loop variable to Largo ends the For loop once the prefix is found.
                J = Largo
            End If
        Next J

        ' An all-digit input never sets CodeAlfa, so the whole string is treated as the number.
        If CodeAlfa = "" Then
            CodeNum = Number
        End If

        Largo = Len(CodeNum)
        Num = Val(CodeNum)

        If Tipo = "SUMA" Then
            Num = Num + 1
        Else
            Num = Num - 1
        End If

        ' Str$ puts a leading space before positive numbers, and Trim$ removes it before padding.
        CodeNum = Trim$(Str$(Num))

        ' Padding only adds characters and never truncates. A carry past the width keeps the extra
        ' digit, so "A99" incremented becomes "A100".
        Do While Len(CodeNum) < Largo
            CodeNum = "0" & Trim$(CodeNum)
        Loop

        IncDecFunc = CodeAlfa & CodeNum

    End Function

    '' <summary>
    '' Convierte una fecha en el formato que reconoce de forma precisa Sql Server. 
    '' Formato Año/Mes/Dia Hora
    '' </summary>

    Friend Function FormatDateTimeToSQL(ByVal Fecha As Date) As String
        Dim Fech As DateTime

        Fecha = Fecha

        ' The time part is always written as midnight, whatever time Fecha carries.
        ' InvariantCulture keeps the digits and dashes independent of the machine's culture.
        Return Fecha.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) & " 00:00:00.000"

    End Function

    ''' <summary>
    ''' Leading characters are skipped until the first digit or minus sign, and the rest is returned
    ''' unchanged. For example, "Bs. 1.234,50" gives "1.234,50", and an empty input becomes "0".
    ''' </summary>
    Friend Function RemCurSymbol(ByVal Monto As String) As String
        Dim I As Byte
        Dim MontoTemp As String = ""

        If Monto = "" Then Monto = 0
        Try
            For I = 1 To Len(Monto)
                If IsNumeric(Mid(Monto, I, 1)) Or Mid(Monto, I, 1) = "-" Then
                    MontoTemp = MontoTemp & Mid(Monto, I, Len(Monto) - (I - 1))
                    I = Len(Monto)
                End If
            Next I
            Return MontoTemp
        Catch ex As NullReferenceException
            MsgBox(ex.Message, vbOKOnly)

            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Each byte of Pass, in the system default code page, is XORed with the key byte at the same
    ''' position modulo the key length. Each result is written as two upper-case hex digits, so a
    ''' 5-byte password becomes 10 characters. DesEncripta reverses this only if both methods keep
    ''' the identical key and encoding.
    ''' </summary>
    Friend Function Encripta(ByVal Pass As String) As String
        Dim key As String = ".;QAZWSXEDCRFVTGBYNHMJUIKLOPÑ|?kpmijoghjomlñuyfhndbgydstfvgcxdresadwwzqsxª!·$%&/()=?¿*^¨Ç_:;><º1234567890'¡+`´ç-.,/\@#~~€¬[]{}€"
        Dim Builder As New StringBuilder
        Dim PassArray As Byte() = Encoding.Default.GetBytes(Pass)
        Dim KeyArray As Byte() = Encoding.Default.GetBytes(key)

        For i As Integer = 0 To PassArray.Length - 1
            Dim Bff = PassArray(i)
            Dim Bfk = KeyArray(i Mod KeyArray.Length)
            Builder.Append((Bff Xor Bfk).ToString("X2"))
        Next

        Return Builder.ToString
    End Function

    ''' <summary>
    ''' This reverses Encripta: each hex pair is read back into a byte and XORed with the same
    ''' cycling key byte. The input is expected to have even length, as Encripta's output does, so
    ''' "0A1B" yields two bytes.
    ''' </summary>
    Friend Function DesEncripta(ByVal Pass As String) As String
        Dim key As String = ".;QAZWSXEDCRFVTGBYNHMJUIKLOPÑ|?kpmijoghjomlñuyfhndbgydstfvgcxdresadwwzqsxª!·$%&/()=?¿*^¨Ç_:;><º1234567890'¡+`´ç-.,/\@#~~€¬[]{}€"
        Dim KeyArray As Byte() = Encoding.Default.GetBytes(key)
        ' The upper bound is half the string length minus one, which gives one array slot for each
        ' hex pair.
        Dim Bfp(CInt((Pass.Length / 2) - 1)) As Byte

        Dim Cal As Integer = 0
        For i As Integer = 0 To Pass.Length - 1 Step 2
            Dim Bfv = Convert.ToByte(Pass.Substring(i, 2), 16)
            Dim Bfk = KeyArray(Cal Mod KeyArray.Length)
            Bfp(Cal) = CByte(Bfv Xor Bfk)
            Cal += 1
        Next

        Return Encoding.Default.GetString(Bfp)
    End Function

    Friend Sub LLamarGlobo(ByVal marco As Form, ByVal mensaje As String, ByVal caso As String)
    End Sub

    'Verifica si un correo es valido
    Friend Function IsValidEmail(email As String) As Boolean
        ' Verificar si la dirección de correo electrónico es nula o vacía
        If String.IsNullOrEmpty(email) Then
            Return False
        End If

        ' Definir la expresión regular para validar la dirección de correo electrónico
        Dim pattern As String = "^[^@\s]+@[^@\s]+\.[^@\s]+$"

        ' Crear una instancia de la expresión regular
        Dim regex As New Regex(pattern)

        ' Verificar si la dirección de correo electrónico coincide con la expresión regular
        Return regex.IsMatch(email)


    End Function

    ''' <summary>
    ''' Verifica si un numero telefonico es Valido
    ''' </summary>
    ''' <param name="CasePattern"></param>
    Friend Function IsValidPhoneNumber(phoneNumber As String, Casepattern As String) As Boolean
        ' Verificar si el número de teléfono es nulo o vacío
        If String.IsNullOrEmpty(phoneNumber) Then
            Return False
        End If

        ' Definir la expresión regular para validar el número de teléfono
        Dim pattern As String = "^04\d{9}$" ' Formato de número de teléfono en  Venezuela (04XXXXXXXXX)

        ' Any value outside "1" to "7", including an empty string, keeps the default pattern,
        ' which is the same as case "6". For example, "04141234567" passes by default, while
        ' "0414-1234567" passes only with "5".
        Select Case Casepattern

            Case "1"
                pattern = "^\d{3}-\d{3}-\d{4}$" ' Formato de número de teléfono en Estados Unidos y Canadá: XXX-XXX-XXXX
            Case "2"
                pattern = "^\(\d{3}\) \d{3}-\d{4}$" ' Formato de número de teléfono en Estados Unidos y Canadá: (XXX) XXX-XXXX
            Case "3"
                pattern = "^\d{10}$" ' Formato de número de teléfono en México y España: XXXXXXXXXX
            Case "4"
                pattern = "^\+\d+ \d+ \d+ \d+$" ' Formato de número de teléfono con prefijo internacional: +XX X XX XX
            Case "5"
                pattern = "^04\d{2}-\d{7}$" ' Formato de número de teléfono en Venezuela: 04XX-XXXXXXX
            Case "6"
                pattern = "^04\d{9}$" ' Formato de número de teléfono en  Venezuela (04XXXXXXXXX)
            Case "7"
                pattern = "^\d{11}$" ' Formato de número de teléfono en Colombia: XXXXXXXXXXX

        End Select


        ' Crear una instancia de la expresión regular
        Dim regex As New Regex(pattern)

        ' Verificar si el número de teléfono coincide con la expresión regular
        Return regex.IsMatch(phoneNumber)

    End Function


    ''' <summary>
    ''' Función para extraer solo los dígitos numéricos de una cadena
    ''' </summary>
    Friend Function ExtraerDigitosNumericos(textoEntrada As String) As String

        ' Char.IsDigit also accepts decimal digits from other Unicode scripts, not just 0-9. For
        ' example, "(0414) 123-4567" gives "04141234567".
        Dim sb As New System.Text.StringBuilder()

        For Each c As Char In textoEntrada
            If Char.IsDigit(c) Then
                sb.Append(c)
            End If
        Next

        Return sb.ToString()
    End Function


    ''' <summary>
    ''' Metodo para obtener el texto de Diferentes tpos de controles
    ''' </summary>
    ''' <param name="ctrl"></param>
    ''' <returns></returns>
    Private Function ObtenerTexto(ctrl As Control) As String
        ' Reflection reads the Text property first, and any exception is swallowed. The typed
        ' branches below run only when that read throws or finds no readable Text, for example
        ' when Text returns Nothing.
        Try
            Dim propText = ctrl.GetType().GetProperty("Text")
            If propText IsNot Nothing AndAlso propText.CanRead Then
                Return propText.GetValue(ctrl).ToString()
            End If
        Catch
        End Try

        If TypeOf ctrl Is NumericUpDown Then
            Return DirectCast(ctrl, NumericUpDown).Value.ToString()
        ElseIf TypeOf ctrl Is DateTimePicker Then
            Return DirectCast(ctrl, DateTimePicker).Value.ToString()
        Else
            Return ""
        End If
    End Function


    ''' <summary>
    ''' DropDownList combos are skipped because they have no editable text, and NumericUpDown
    ''' reports 0. Other controls are tried through reflection, and any failure also gives 0.
    ''' SoloNumPositivoNegativo therefore treats unknown controls as if the caret were at the start.
    ''' </summary>
    Private Function ObtenerPosicionCursor(ctrl As Control) As Integer
        If TypeOf ctrl Is TextBoxBase Then
            Return DirectCast(ctrl, TextBoxBase).SelectionStart
        ElseIf TypeOf ctrl Is ComboBox AndAlso DirectCast(ctrl, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList Then
            Return DirectCast(ctrl, ComboBox).SelectionStart
        ElseIf TypeOf ctrl Is NumericUpDown Then
            Return 0
        Else
            Try
                Dim propSelStart = ctrl.GetType().GetProperty("SelectionStart")
                If propSelStart IsNot Nothing AndAlso propSelStart.CanRead Then
                    Return Convert.ToInt32(propSelStart.GetValue(ctrl))
                End If
            Catch
            End Try
            Return 0
        End If
    End Function


    ''' <summary>
    ''' This mirrors ObtenerPosicionCursor, and 0 means no selection. A minus sign typed over a
    ''' selected leading "-" is still rejected by the caller, because it checks the current text
    ''' first.
    ''' </summary>
    Private Function ObtenerLongitudSeleccion(ctrl As Control) As Integer
        If TypeOf ctrl Is TextBoxBase Then
            Return DirectCast(ctrl, TextBoxBase).SelectionLength
        ElseIf TypeOf ctrl Is ComboBox AndAlso DirectCast(ctrl, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList Then
            Return DirectCast(ctrl, ComboBox).SelectionLength
        Else
            Try
                Dim propSelLength = ctrl.GetType().GetProperty("SelectionLength")
                If propSelLength IsNot Nothing AndAlso propSelLength.CanRead Then
                    Return Convert.ToInt32(propSelLength.GetValue(ctrl))
                End If
            Catch
            End Try
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Both digit ranges are contiguous in the Keys enum: D0 to D9 are 48 to 57 and NumPad0 to
    ''' NumPad9 are 96 to 105. Shift is not checked here; the caller rejects modified keys first.
    ''' </summary>
    Private Function EsNumero(keyCode As Keys) As Boolean
        If keyCode >= Keys.D0 AndAlso keyCode <= Keys.D9 Then
            Return True
        ElseIf keyCode >= Keys.NumPad0 AndAlso keyCode <= Keys.NumPad9 Then
            Return True
        End If
        Return False
    End Function

    'Funciones para solo numero positivo
    Friend Sub SoloNum(ByRef sender As Object, e As KeyEventArgs)

        ' Any modifier suppresses the key. Shift+digit symbols, as well as shortcuts such as
        ' Ctrl+V, can therefore not enter text through this handler.
        If e.Modifiers <> Keys.None Then
            e.SuppressKeyPress = True
            Return
        End If

        ' When the text already holds a comma or a period, the separator keys are left out of the
        ' allowed list below, so only one separator can be typed. The minus key is in neither
        ' list, which keeps values positive.
        If InStr(sender.text, ",") <> 0 Or InStr(sender.text, ".") <> 0 Then
            ' Chr of a top-row digit's key code (48 to 57) is the digit itself, so IsNumeric
            ' accepts it. Keypad codes map to other characters, which is why they are listed one
            ' by one.
            If Not IsNumeric(Chr(e.KeyCode)) And Not _
                (e.KeyCode = Keys.Delete) And Not _
                (e.KeyCode = Keys.Back) And Not _
                (e.KeyCode = Keys.Left) And Not _
                (e.KeyCode = Keys.Right) And Not _
                (e.KeyCode = Keys.NumPad1) And Not _
                (e.KeyCode = Keys.NumPad2) And Not _
                (e.KeyCode = Keys.NumPad3) And Not _
                (e.KeyCode = Keys.NumPad4) And Not _
                (e.KeyCode = Keys.NumPad5) And Not _
                (e.KeyCode = Keys.NumPad6) And Not _
                (e.KeyCode = Keys.NumPad7) And Not _
                (e.KeyCode = Keys.NumPad8) And Not _
                (e.KeyCode = Keys.NumPad9) And Not _
                (e.KeyCode = Keys.NumPad0) Then

                e.SuppressKeyPress = True
                Return
            End If
        Else
            If Not IsNumeric(Chr(e.KeyCode)) And Not _
                (e.KeyCode = Keys.Delete) And Not _
                (e.KeyCode = Keys.Back) And Not _
                (e.KeyCode = Keys.Left) And Not _
                (e.KeyCode = Keys.Right) And Not _
                (e.KeyCode = Keys.OemPeriod) And Not _
                (e.KeyCode = Keys.Oemcomma) And Not _
                (e.KeyCode = Keys.Decimal) And Not _
                (e.KeyCode = Keys.NumPad1) And Not _
                (e.KeyCode = Keys.NumPad2) And Not _
                (e.KeyCode = Keys.NumPad3) And Not _
                (e.KeyCode = Keys.NumPad4) And Not _
                (e.KeyCode = Keys.NumPad5) And Not _
                (e.KeyCode = Keys.NumPad6) And Not _
                (e.KeyCode = Keys.NumPad7) And Not _
                (e.KeyCode = Keys.NumPad8) And Not _
                (e.KeyCode = Keys.NumPad9) And Not _
                (e.KeyCode = Keys.NumPad0) Then

                e.SuppressKeyPress = True
            End If
        End If

    End Sub

    'Funciones para solo numero positivo y negativo
    Friend Sub SoloNumPositivoNegativo(ByRef sender As Object, e As KeyEventArgs)
        ' The sender must be a Control; any other object makes CType throw.
        Dim ctrl As Control = CType(sender, Control)

        ' Permitir teclas no numéricas básicas (borrado, navegación, tabulación, etc.)
        If e.KeyCode = Keys.Back OrElse
           e.KeyCode = Keys.Delete OrElse
           e.KeyCode = Keys.Left OrElse
           e.KeyCode = Keys.Right OrElse
           e.KeyCode = Keys.Up OrElse
           e.KeyCode = Keys.Down OrElse
           e.KeyCode = Keys.Home OrElse
           e.KeyCode = Keys.[End] OrElse
           e.KeyCode = Keys.Tab OrElse
           e.KeyCode = Keys.Enter OrElse
           e.KeyCode = Keys.Escape Then
            ' Editing and navigation keys return before the modifier check, so Shift+Arrow
            ' selection and similar combinations still work.
            Return
        End If


        ' Bloquear modificadores (Ctrl, Alt, Shift, etc.), para evitar que mantener pulsada la tecla 
        ' pueda repetir el carácter 
        If e.Modifiers <> Keys.None Then
            e.SuppressKeyPress = True
            Return
        End If

        Dim txt As String = ObtenerTexto(ctrl)
        Dim selStart As Integer = ObtenerPosicionCursor(ctrl)
        Dim selLength As Integer = ObtenerLongitudSeleccion(ctrl)

        ' A minus sign is accepted only when the text has no leading "-" and the caret is at
        ' position 0. For example, with "12" and the caret at 0 the result is "-12", but with the
        ' caret at 2 the key is suppressed.
        If e.KeyCode = Keys.OemMinus OrElse e.KeyCode = Keys.Subtract Then
            ' Solo permitimos el signo negativo si no existe ya
            Dim isValid As Boolean = False
            If Not txt.StartsWith("-") Then
                ' Permitir solo al inicio del texto
                If selStart = 0 Then
                    isValid = True
                ElseIf selLength > 0 AndAlso selStart = 0 Then
                    ' Permitir si se está reemplazando una selección que incluya el inicio
                    isValid = True
                End If
            End If
            If Not isValid Then
                e.SuppressKeyPress = True
            End If
        Else
            ' Validar que no se repita el signo negativo en otras posiciones
            If txt.StartsWith("-") AndAlso selStart = 0 AndAlso selLength = 0 Then
                e.SuppressKeyPress = True
                Return
            End If

            ' Both comma and period count as a decimal separator, whatever the current culture.
            Dim hasDecimalSeparator As Boolean = (InStr(txt, ",") <> 0 Or InStr(txt, ".") <> 0)

            ' OemPeriod, Oemcomma and the keypad Decimal key are all treated as the separator, and
            ' only one is allowed. With "3,5" already in the box, pressing "." is suppressed.
            If e.KeyCode = Keys.OemPeriod OrElse e.KeyCode = Keys.Oemcomma OrElse e.KeyCode = Keys.Decimal Then
                If hasDecimalSeparator Then
                    e.SuppressKeyPress = True
                    Return
                End If
            Else
                ' Permitir solo dígitos numéricos
                If Not EsNumero(e.KeyCode) Then
                    e.SuppressKeyPress = True
                    Return
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This belongs in a KeyPress handler, because only KeyPressEventArgs lets the typed character
    ''' be replaced. A period is turned into a comma, ChrW(44), so the result matches the
    ''' comma-based splitting used by the decimal helpers below.
    ''' </summary>
    Friend Sub DecimalPointComa(ByRef sender As Object, e As KeyPressEventArgs)
        If e.KeyChar.ToString() = "." Then
            e.KeyChar = ChrW(44)  '//reemplaza el punto por coma
        End If
    End Sub

    ''' <summary>
    ''' The value is truncated, not rounded, to CantDecimal places through string handling. CStr and
    ''' CDec use the current culture, so this relies on a comma decimal separator such as the one
    ''' SetCultureInfo sets for es-VE.
    ''' </summary>
    Friend Function Picardecimales(valor As Decimal, Optional CantDecimal As Integer = 2) As Decimal
        Dim ParteEntera As String
        Dim DecimalesS As String = "00"
        Dim cadena() As String
        Dim Decimales As String = ""
        Try
            ' For 12,3456 the parts are "12" and "3456". A whole number such as 7 has no comma and
            ' keeps the default "00".
            cadena = CStr(valor).Split(",")
            If cadena.Count > 1 Then
                Dim ParteDecimal As String = cadena(1)
                DecimalesS = cadena(1)
            End If

            ParteEntera = cadena(0)
            ' Mid keeps the first CantDecimal digits. With the default of 2, 12,3456 gives "34"
            ' and 12,5 gives "5", which the loop below pads to "50", so the result is 12,50.
            Decimales = Mid(DecimalesS, 1, CantDecimal)

            While Decimales.Length < CantDecimal
                Decimales = Decimales & "0"
            End While
            Return CDec(ParteEntera & "," & Decimales)
        Catch
            ' On failure the value is rebuilt from the integer part and whatever decimal digits
            ' had been set, padded with zeros to CantDecimal.
            ParteEntera = cadena(0)
            While Decimales.Length < CantDecimal
                Decimales = Decimales & "0"
            End While
            Return CDec(ParteEntera & "," & Decimales)
        End Try

    End Function

    ''' <summary>
    ''' Only the fractional digits are returned, as a string and truncated to CantDecimal, without
    ''' padding. For example, 12,3456 with 2 gives "34", 12,5 gives "5", 7 gives "00", and a failure
    ''' returns "0".
    ''' </summary>
    Friend Function PicardecimalTotal(valor As Decimal, CantDecimal As Integer) As String
        Dim ParteEntera As String
        Dim DecimalesS As String = "00"
        Dim cadena() As String
        Dim Decimales As String = ""
        Try
            cadena = CStr(valor).Split(",")
            If cadena.Count > 1 Then
                Dim ParteDecimal As String = cadena(1)
                DecimalesS = cadena(1)
            End If

            ParteEntera = cadena(0)
            Return Mid(DecimalesS, 1, CantDecimal)
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' The first decimal digit is kept and the second is forced to zero. For example, 12,37 gives
    ''' 12,30 and 7 gives 7,00. CantDecimal has no effect on the result.
    ''' </summary>
    Friend Function FormatoCero(valor As Decimal, Optional CantDecimal As Integer = 2) As Decimal
        Dim ParteEntera As String
        Dim DecimalesS As String = "00"
        Dim cadena() As String
        Dim Decimales As String = ""
        Dim primer_Numero As String
        Dim primer_Decimal As String
        Try
            cadena = CStr(valor).Split(",")
            If cadena.Count > 1 Then
                Dim ParteDecimal As String = cadena(1)
                DecimalesS = cadena(1)
            End If

            ParteEntera = cadena(0)
            Decimales = Mid(DecimalesS, 1, 1)
            primer_Numero = Mid(DecimalesS, 1, 1)

            Return CDec(ParteEntera & "," & Decimales & "0")
        Catch
            ParteEntera = cadena(0)
            Decimales = Mid(DecimalesS, 1, 1)
            primer_Numero = Mid(DecimalesS, 1, 1)

            Return CDec(ParteEntera & "," & Decimales & "0")
        End Try
    End Function

    ''' <summary>
    ''' Rounding applies only when ConfigPOS.RedondearPreciosExactos is on. The first two decimals
    ''' decide the case: "00" gives False, "99" gives True, and otherwise the third decimal must be
    ''' above 4.
    ''' </summary>
    Friend Function IsRedondearMonto(valor As Decimal) As Boolean

        If ConfigPOS.RedondearPreciosExactos = False Then
            Return False
        Else

            Dim ParteEntera As String
            Dim DecimalesS As String = "00"
            Dim cadena() As String
            Dim Decimales As String = ""
            Dim primer_Numero As String
            Dim primer_Decimal As String
            Try
                cadena = CStr(valor).Split(",")
                If cadena.Count > 1 Then
                    Dim ParteDecimal As String = cadena(1)
                    DecimalesS = cadena(1)
                End If

                ParteEntera = cadena(0)
                Decimales = Mid(DecimalesS, 1, 2)


                ' Worked cases: 10,99 gives True, 10,00 and the whole number 10 give False, 10,456
                ' gives True (third digit 6), and 10,454 gives False.
                If CDec(Decimales) = 0 Then
                    Return False

                ElseIf CDec(Decimales) = 99 Then
                    Return True

                Else
                    ' With no third decimal digit, Mid returns "". This makes 10,5 and 10,45
                    ' return False.
                    Decimales = Mid(DecimalesS, 3, 1)

                    If Decimales.Length > 0 Then
                        If CDec(Decimales) > 4 Then
                            Return True

                        Else
                            Return False

                        End If
                    Else
                        Return False
                    End If

                End If

            Catch
                Return False
            End Try
        End If


    End Function

    ''' <summary>
    ''' The decimal digits are returned as a whole number, not as a fraction. For example, 12,34
    ''' gives 34 and 12,05 gives 5. The result also depends on the Decimal's stored scale, so 12,50D
    ''' gives 50 but 12,5D gives 5.
    ''' </summary>
    Friend Function SoloDecimales(valor As Decimal) As Decimal
        Dim ParteEntera As String
        Dim DecimalesS As String = "00"
        Dim cadena() As String
        Dim SolDec As Decimal

        Try
            cadena = CStr(valor).Split(",")
            If cadena.Count > 1 Then
                Dim ParteDecimal As String = cadena(1)
                DecimalesS = cadena(1)
            End If

            SolDec = CDec(DecimalesS)
            Return SolDec

        Catch
            Return SolDec
        End Try
    End Function

    ''' <summary>
    ''' The text before the comma is returned, which truncates toward zero: 12,99 gives 12 and -3,5
    ''' gives -3. On failure SolEntero is still 0, and 0 is returned.
    ''' </summary>
    Friend Function SoloEnteros(valor As Decimal) As Decimal
        Dim ParteEntera As String
        Dim DecimalesS As String = "00"
        Dim cadena() As String
        Dim SolEntero As Decimal


        Try
            cadena = CStr(valor).Split(",")
            If cadena.Count > 1 Then
                Dim ParteDecimal As String = cadena(1)
                DecimalesS = cadena(1)
            End If

            SolEntero = CDec(cadena(0))
            Return SolEntero

        Catch
            Return SolEntero
        End Try
    End Function

    ''' <summary>
    ''' The value is rounded half-up to two decimals by looking only at the third decimal digit;
    ''' later digits are ignored. For example, 10,125 gives 10,13, 10,994 gives 10,99, and 10,5
    ''' stays 10,5. On failure the method returns 0.
    ''' </summary>
    Friend Function IsRedondearMontoBolivares(valor As Decimal) As Decimal
        Dim ParteEntera As String
        Dim DecimalesS As String = "00"
        Dim cadena() As String
        Dim Decimales As String = ""
        Dim primer_Numero As String
        Dim primer_Decimal As String
        Dim Resultado2 As Decimal
        Try
            cadena = CStr(valor).Split(",")
            If cadena.Count > 1 Then
                Dim ParteDecimal As String = cadena(1)
                DecimalesS = cadena(1)
            End If
            Dim Decimales_1 As String


            ParteEntera = cadena(0)
            ' A missing third digit becomes "0", which keeps the first two decimals unchanged.
            Decimales = Mid(DecimalesS, 3, 1)
            If Decimales.Length < 1 Then
                Decimales = 0
            End If
            If CDec(Decimales) >= 5 Then
                Dim n As Integer = CInt(Mid(DecimalesS, 1, 2))
                ' Rounding up from ,99 carries into the integer part. For example, 10,995 becomes
                ' 11,00.
                If n = 99 And Decimales >= 5 Then
                    Decimales_1 = "00"
                    ' CDbl plus 1 is converted back to a string implicitly, so ParteEntera remains
                    ' text for the concatenation below.
                    ParteEntera = CDbl(ParteEntera) + 1
                Else
                    n += 1
                    Decimales_1 = n.ToString("00")
                End If


            Else
                Decimales_1 = Mid(DecimalesS, 1, 2)
            End If
            Resultado2 = CDec(ParteEntera & "," & Decimales_1)
            If CDec(Decimales_1) = 99 Then

            Else

            End If

            Return Resultado2
        Catch
            Return Resultado2
        End Try
    End Function

    ''' <summary>
    ''' The steps are identical to IsRedondearMontoBolivares, for example 10,125 giving 10,13. A
    ''' change to one rounding rule has to be copied here if the two results are to stay the same.
    ''' </summary>
    Friend Function IsRedondearImpuestoBolivares(valor As Decimal) As Decimal
        Dim ParteEntera As String
        Dim DecimalesS As String = "00"
        Dim cadena() As String
        Dim Decimales As String = ""
        Dim primer_Numero As String
        Dim primer_Decimal As String
        Dim Resultado2 As Decimal
        Try
            cadena = CStr(valor).Split(",")
            If cadena.Count > 1 Then
                Dim ParteDecimal As String = cadena(1)
                DecimalesS = cadena(1)
            End If
            Dim Decimales_1 As String


            ParteEntera = cadena(0)
            Decimales = Mid(DecimalesS, 3, 1)
            If Decimales.Length < 1 Then
                Decimales = 0
            End If
            If CDec(Decimales) >= 5 Then
                Dim n As Integer = CInt(Mid(DecimalesS, 1, 2))
                If n = 99 And Decimales >= 5 Then
                    Decimales_1 = "00"
                    ParteEntera = CDbl(ParteEntera) + 1
                Else
                    n += 1
                    Decimales_1 = n.ToString("00")
                End If


            Else
                Decimales_1 = Mid(DecimalesS, 1, 2)
            End If
            Resultado2 = CDec(ParteEntera & "," & Decimales_1)
            If CDec(Decimales_1) = 99 Then

            Else

            End If

            Return Resultado2
        Catch
            Return Resultado2
        End Try
    End Function

    ''' <summary>
    ''' The first two decimals are kept, truncated, and a fraction below 0,05 is dropped entirely.
    ''' For example, 10,037 gives 10,0, 10,057 gives 10,05, and 7 gives 7,0.
    ''' </summary>
    Friend Function RedondearDecimales(valor As Decimal) As Decimal
        Dim ParteEntera As String
        Dim DecimalesS As String = "00"
        Dim cadena() As String
        Dim Decimales As String = ""
        Dim primer_Numero As String
        Dim primer_Decimal As String
        Try
            cadena = CStr(valor).Split(",")
            If cadena.Count > 1 Then
                Dim ParteDecimal As String = cadena(1)
                DecimalesS = cadena(1)
            End If

            ParteEntera = cadena(0)
            Decimales = Mid(DecimalesS, 1, 2)
            ' The kept digits are read as a fraction for this test. "03" becomes 0,03, which is
            ' below 0,05, while "5" from 10,5 becomes 0,5 and is kept.
            If Convert.ToDouble(CDec("0," & Decimales)) < 0.05 Then
                Decimales = 0
            End If
            Return CDec(ParteEntera & "," & Decimales)
        Catch
            ' On failure the integer part is returned with ",00" appended.
            Return CDec(cadena(0) & ",00")
        End Try
    End Function

    ''' <summary>
    ''' Verificar si existe el Logo definido en la congiguracion de Reportes 
    ''' Sino es reemplazado por un Logo de reportes por defecto
    ''' </summary>
    Friend Sub VerificaLogoReporte()
        ' ConfigPOS.LogoReportes is checked against the files under Reportes\crystal, including
        ' subfolders. It is reset to "Logo.Png" when no matching file exists, when the extension
        ' is not in FormatoImagenCrystal, or when any step throws, for example if the folder is
        ' missing.
        Dim ImagenEncobtrada As Boolean = False

        Try
            Dim ProgPath As String = My.Application.Info.DirectoryPath & "\Reportes\crystal\"

            ' The last dot-separated part is taken as the extension. For example, "logo.v2.png"
            ' gives ".png" with base name "logo.v2".
            Dim Parts() As String = ConfigPOS.LogoReportes.Split(".")
            Dim Extension As String
            If Parts.Count > 1 Then

                Extension = "." & Parts(Parts.Length - 1)
                Dim NuevoNombre As String = Mid(ConfigPOS.LogoReportes, 1, ConfigPOS.LogoReportes.Length - Extension.Length)

                If FormatoImagenCrystal.Contains(Extension.ToUpper) Then

                    Dim arcs As String() = Directory.GetFiles(ProgPath, NuevoNombre & Extension, System.IO.SearchOption.AllDirectories)
                    If arcs.Length > 0 Then
                        ImagenEncobtrada = True
                    Else
                        ConfigPOS.LogoReportes = "Logo.Png"
                    End If
                Else
                    ConfigPOS.LogoReportes = "Logo.Png"
                End If
            Else

                ' Without an extension, the first file named base.* whose extension is allowed is
                ' chosen, in the order GetFiles returns them. LogoReportes then gets that
                ' extension with the on-disk casing; for example, with Empresa.txt and Empresa.png
                ' present, "Empresa" becomes "Empresa.png".
                Dim arcs As String() = Directory.GetFiles(ProgPath, Parts(0) & ".*", System.IO.SearchOption.AllDirectories)
                If arcs.Length > 0 Then
                    For Each Archivo As String In arcs
                        Extension = Path.GetExtension(Archivo)

                        If FormatoImagenCrystal.Contains(Extension.ToUpper) Then

                            Try
                                ConfigPOS.LogoReportes = Parts(0) & Extension
                                ImagenEncobtrada = True
                                Exit For
                            Catch ex As FileNotFoundException
                                'Salta la imagen Actual y seguimos con la proxima
                            End Try
                        End If
                    Next
                Else
                    ConfigPOS.LogoReportes = "Logo.Png"
                End If
            End If

        Catch ex As Exception
            ConfigPOS.LogoReportes = "Logo.Png"
        End Try

        ' This catches the paths above that leave the name unchanged without confirming a file,
        ' such as a base name whose matches all have unsupported extensions.
        If Not ImagenEncobtrada Then
            Try
                ConfigPOS.LogoReportes = "Logo.Png"
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The text is escaped for a LIKE pattern in bracket style. Wildcard and bracket characters
    ''' become literals, and single quotes are doubled for the surrounding string literal. For
    ''' example, 50%[x]'s becomes 50[%][[]x[]]''s, and the caller then adds its own wildcards.
    ''' </summary>
    Friend Function EscapeLikeValueWildcards(valueWithoutWildcards As String) As String
        Dim sb As New System.Text.StringBuilder()

        For Each ch As Char In valueWithoutWildcards
            Dim s As String = ch

            Select Case s
                Case "*", "%", "[", "]"
                    sb.Append("[").Append(ch).Append("]")
                Case "'"
                    sb.Append("''")
                Case Else
                    sb.Append(ch)
            End Select
        Next

        Return sb.ToString()
    End Function

    ''' <summary>
    ''' VenezuelaFormat is built from es-VE with fixed overrides: comma decimals, period grouping
    ''' and the "Bs." currency symbol. It becomes the default thread culture only when
    ''' ConfigPOS.InfoCulturalSistema equals "es-VE", ignoring case. Any exception is swallowed,
    ''' leaving the defaults unchanged.
    ''' </summary>
    Friend Sub SetCultureInfo()

        Try
            VenezuelaFormat = CultureInfo.CurrentCulture
            VenezuelaFormat = Globalization.CultureInfo.CreateSpecificCulture("es-VE")

            VenezuelaFormat.NumberFormat.CurrencyDecimalDigits = 2
            VenezuelaFormat.NumberFormat.CurrencyDecimalSeparator = ","
            VenezuelaFormat.NumberFormat.CurrencyGroupSeparator = "."
            ' Negative currency pattern 2 places the sign after the symbol and positive pattern 0
            ' puts no space, so -1234,5 formats as "Bs.-1.234,50".
            VenezuelaFormat.NumberFormat.CurrencyNegativePattern = 2
            VenezuelaFormat.NumberFormat.CurrencyPositivePattern = 0
            VenezuelaFormat.NumberFormat.CurrencySymbol = "Bs."
            VenezuelaFormat.NumberFormat.DigitSubstitution = DigitShapes.None
            VenezuelaFormat.NumberFormat.NaNSymbol = "NaN"
            VenezuelaFormat.NumberFormat.NegativeSign = "-"
            VenezuelaFormat.NumberFormat.NumberDecimalDigits = 2
            VenezuelaFormat.NumberFormat.NumberDecimalSeparator = ","
            VenezuelaFormat.NumberFormat.NumberGroupSeparator = "."
            VenezuelaFormat.NumberFormat.NumberNegativePattern = 1
            VenezuelaFormat.NumberFormat.PerMilleSymbol = "‰"
            VenezuelaFormat.NumberFormat.PercentDecimalDigits = 2
            VenezuelaFormat.NumberFormat.PercentDecimalDigits = 2
            VenezuelaFormat.NumberFormat.PercentDecimalSeparator = ","
            VenezuelaFormat.NumberFormat.PercentGroupSeparator = "."
            VenezuelaFormat.NumberFormat.PercentNegativePattern = 0
            VenezuelaFormat.NumberFormat.PercentPositivePattern = 0
            VenezuelaFormat.NumberFormat.PercentSymbol = "%"

            ' The comma-splitting helpers above, such as Picardecimales, read CStr output. Outside
            ' this branch they depend on whatever culture the machine already uses.
            If UCase(ConfigPOS.InfoCulturalSistema) = UCase("es-VE") Then
                CultureInfo.DefaultThreadCurrentCulture = VenezuelaFormat
                CultureInfo.DefaultThreadCurrentUICulture = VenezuelaFormat
            End If

            USAFormat = Globalization.CultureInfo.CreateSpecificCulture("en-US")

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Imprime un registro de eventos en una carpeta donde tenemos la exncutable del Servidor
    ''' </summary> 
    Friend Sub ErrorLog(ByVal ErrorFront As String)
        ' Lines are written to LogErrorBackOffice\LogBackOffice.txt under the program folder,
        ' which is created if missing. The first entry creates the file with an ASCII writer, so
        ' non-ASCII characters become "?". Later entries are appended and numbered.
        Dim stream As Stream
        Dim ErrorLine As String

        ' Verificamos si existe la carpeta de Log y sino la creo
        Dim ProgPath As String = My.Application.Info.DirectoryPath
        If Directory.Exists(My.Application.Info.DirectoryPath & "\LogErrorBackOffice") = False Then

            Try
                My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\LogErrorBackOffice")
                ProgPath = ProgPath & "\LogErrorBackOffice\LogBackOffice.txt"
            Catch ex As Exception
            End Try
        Else
            ProgPath = ProgPath & "\LogErrorBackOffice\LogBackOffice.txt"
        End If

        If Not System.IO.File.Exists(ProgPath) Then

            stream = System.IO.File.OpenWrite(ProgPath)
            Dim streamWriter As StreamWriter = New StreamWriter(stream, System.Text.Encoding.ASCII)
            ErrorLine = "log- " & ErrorFront & "  | Fecha y Hora:" & Date.Now.ToString

            streamWriter.WriteLine(ErrorLine)
            streamWriter.Close()
        Else
            ' The whole file is read on every call to count its lines. A file with three lines
            ' therefore gets an entry starting "#4".
            Dim cantidadlineas As Integer = System.IO.File.ReadAllLines(ProgPath).Length
            Using sw As StreamWriter = File.AppendText(ProgPath)
                sw.WriteLine("#" & CStr(cantidadlineas + 1) & " — log: " & ErrorFront & " | Fecha y hora: " & Date.Now.ToString)
            End Using
        End If
    End Sub

    'Funciones para solo numero enteros
    Friend Sub SoloNumEntero(ByRef sender As Object, e As KeyEventArgs)

        ' Keys.None is 0, so any held modifier suppresses the key here, just as in SoloNum.
        If e.Modifiers <> 0 Then
            e.SuppressKeyPress = True
            Return
        End If

        ' The first branch applies whenever the text lacks a comma or lacks a period, for example
        ' "12" or "1,5", and there the separator keys are blocked. Only text holding both
        ' characters reaches the second branch, which also allows OemPeriod and Oemcomma.
        If InStr(sender.text, ",") = 0 Or InStr(sender.text, ".") = 0 Then
            If Not IsNumeric(Chr(e.KeyCode)) And Not _
                (e.KeyCode = Keys.Delete) And Not _
                (e.KeyCode = Keys.Back) And Not _
                (e.KeyCode = Keys.Left) And Not _
                (e.KeyCode = Keys.Right) And Not _
                (e.KeyCode = Keys.NumPad1) And Not _
                (e.KeyCode = Keys.NumPad2) And Not _
                (e.KeyCode = Keys.NumPad3) And Not _
                (e.KeyCode = Keys.NumPad4) And Not _
                (e.KeyCode = Keys.NumPad5) And Not _
                (e.KeyCode = Keys.NumPad6) And Not _
                (e.KeyCode = Keys.NumPad7) And Not _
                (e.KeyCode = Keys.NumPad8) And Not _
                (e.KeyCode = Keys.NumPad9) And Not _
                (e.KeyCode = Keys.NumPad0) Then

                e.SuppressKeyPress = True
                Return
            End If
        Else
            If Not IsNumeric(Chr(e.KeyCode)) And Not _
                (e.KeyCode = Keys.Delete) And Not _
                (e.KeyCode = Keys.Back) And Not _
                (e.KeyCode = Keys.Left) And Not _
                (e.KeyCode = Keys.Right) And Not _
                (e.KeyCode = Keys.OemPeriod) And Not _
                (e.KeyCode = Keys.Oemcomma) And Not _
                (e.KeyCode = Keys.NumPad1) And Not _
                (e.KeyCode = Keys.NumPad2) And Not _
                (e.KeyCode = Keys.NumPad3) And Not _
                (e.KeyCode = Keys.NumPad4) And Not _
                (e.KeyCode = Keys.NumPad5) And Not _
                (e.KeyCode = Keys.NumPad6) And Not _
                (e.KeyCode = Keys.NumPad7) And Not _
                (e.KeyCode = Keys.NumPad8) And Not _
                (e.KeyCode = Keys.NumPad9) And Not _
                (e.KeyCode = Keys.NumPad0) Then

                e.SuppressKeyPress = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only characters that IsNumeric accepts one at a time are kept, and the result is returned as
    ''' a string. For example, "A12B3" gives "123". The Byte loop index limits how far the input can
    ''' be scanned.
    ''' </summary>
    Friend Function Str2Num(ByVal Cadena As String) As String
        Dim I As Byte
        Dim Num As String = ""

        Try
            For I = 1 To Len(Cadena)
                If IsNumeric(Mid(Cadena, I, 1)) Then Num = Num & Mid(Cadena, I, 1)
            Next I
            Return Num
        Catch ex As NullReferenceException
            MsgBox(ex.Message, MsgBoxStyle.Critical, )

            Return ""

        End Try

    End Function

#End Region

#Region "Rutinas del Grid"

    ''' <summary>
    ''' EnableHeadersVisualStyles must be False, or the system visual style overrides the header
    ''' colors set below.
    ''' </summary>
    Friend Sub FormatearGrid(ByVal DgView As DataGridView)

        Dim HeaderCellStyle As New DataGridViewCellStyle

        DgView.EnableHeadersVisualStyles = False

        With HeaderCellStyle
            .BackColor = Color.LightBlue
            .ForeColor = Color.Black
            .SelectionBackColor = Color.LightBlue
            .SelectionForeColor = Color.Black
        End With

        With DgView
            .DefaultCellStyle.BackColor = Color.White
            .DefaultCellStyle.ForeColor = Color.Black
            .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
            .AlternatingRowsDefaultCellStyle.ForeColor = Color.Black
            .BackgroundColor = Color.White
            .CellBorderStyle = DataGridViewCellBorderStyle.Raised
            .RowHeadersVisible = False
            .ColumnHeadersDefaultCellStyle = HeaderCellStyle
            .MultiSelect = False
        End With

    End Sub

#End Region

#Region "Rutinas de los Controles"

    ''' <summary>
    ''' Caso 1 is meant for gaining focus: it shades the box and selects its text. Caso 2 restores
    ''' white on leaving, and any other value does nothing.
    ''' </summary>
    Friend Sub FocoTexto(ByVal Texto As TextBox, ByVal Caso As Integer)

        Select Case Caso
            Case 1
                Texto.BackColor = Color.FromArgb(192, 193, 194)
                Texto.SelectAll()
            Case 2
                Texto.BackColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' This is the same two-state pattern as FocoTexto, but with a lighter shade.
    ''' </summary>
    Friend Sub FocoTextoLogin(ByVal Texto As TextBox, ByVal Caso As Integer)

        Select Case Caso
            Case 1
                Texto.BackColor = Color.FromArgb(222, 223, 224)
                Texto.SelectAll()
            Case 2
                Texto.BackColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' This applies the same two-state focus shading to a MaskedTextBox.
    ''' </summary>
    Friend Sub FocoMascara(ByVal Texto As MaskedTextBox, ByVal Caso As Integer)

        Select Case Caso
            Case 1
                Texto.BackColor = Color.FromArgb(222, 223, 224)
                Texto.SelectAll()
            Case 2
                Texto.BackColor = Color.White
        End Select

    End Sub

#End Region

#Region "Rutinas Globales_Maestros"

    ''' <summary>
    ''' The service takes Fecha before Modulo, so the arguments are reordered on the way through.
    ''' Any exception from the service reaches the caller, and ResultadoAuditoria is then not
    ''' updated.
    ''' </summary>
    Friend Sub CreateAuditoria(ByVal Usuario As String, ByVal Modulo As String, ByVal Accion As String, ByVal Fecha As Date, ByVal TipoAccion As String, ByVal Aprobado As String)

        ResultadoAuditoria = Ws.CreateAuditoria(Usuario, Fecha, Modulo, Accion, TipoAccion, Aprobado)

    End Sub

    ''' <summary>
    ''' The color is set on BackgroundStyle, not on the control's own BackColor.
    ''' </summary>
    Friend Sub FocoFecha(ByVal Fecha As DevComponents.Editors.DateTimeAdv.DateTimeInput, ByVal Caso As Integer)

        Select Case Caso
            Case 1
                Fecha.BackgroundStyle.BackColor = Color.FromArgb(254, 240, 158)
            Case 2
                Fecha.BackgroundStyle.BackColor = Color.White
        End Select

    End Sub

    ''' <summary>
    ''' This drives the message bar on the default Principal form instance. Tipo 1 shows red for 10
    ''' seconds and Tipo 2 green for 5 seconds, matching the TipoMensaje values; any other value
    ''' changes nothing. Hiding the bar is left to Principal's Timer1 handler.
    ''' </summary>
    Friend Sub Mensaje(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo
            Case 1
                Principal.Mensaje.Visible = True
                Principal.Mensaje.BackColor = Color.Red
                Principal.Etiqueta.Text = Mensaje
                Principal.Etiqueta.ForeColor = Color.White
                Principal.Timer1.Enabled = True
                Principal.Timer1.Interval = 10000
                Principal.Timer1.Start()
            Case 2
                Principal.Mensaje.Visible = True
                Principal.Mensaje.BackColor = Color.Green
                Principal.Etiqueta.Text = Mensaje
                Principal.Etiqueta.ForeColor = Color.White
                Principal.Timer1.Enabled = True
                Principal.Timer1.Interval = 5000
                Principal.Timer1.Start()
        End Select

    End Sub

    ''' <summary>
    ''' FocusHighlightColor only takes effect while the combo has focus, so Caso 2 mainly resets the
    ''' color.
    ''' </summary>
    Friend Sub FocoCombo(ByVal Combo As DevComponents.DotNetBar.Controls.ComboBoxEx, ByVal Caso As Integer)

        Select Case Caso
            Case 1
                Combo.FocusHighlightColor = Color.FromArgb(230, 239, 242)
            Case 2
                Combo.FocusHighlightColor = Color.White
        End Select

    End Sub

#End Region

#Region "Rutinas Arbol a Dataset"

    ''' <summary>
    ''' Columns are read by position: 1 is the checked flag and 2 is the node text. This matches the
    ''' row layout that TreeView2Dataset writes.
    ''' </summary>
    Friend Sub DataTable2TreeView(ByVal Datos As DataTable, ByRef arbol As TreeView)

        ' Removing nodes from the end keeps the remaining indexes valid. Because the tree is
        ' emptied first, node i matches row i in the loops below.
        For i = arbol.GetNodeCount(False) - 1 To 0 Step -1
            arbol.Nodes(i).Remove()
        Next

        For i = 0 To Datos.Rows.Count - 1
            Dim Dr As DataRow = Datos.Rows(i)

            arbol.Nodes.Add(Dr(2))
        Next

        For i = 0 To Datos.Rows.Count - 1
            arbol.Nodes(i).Checked = CBool(Datos.Rows(i).Item(1))
        Next

        arbol.Refresh()
    End Sub

    ''' <summary>
    ''' Every table in Datos is cleared, then Tables(0) is rebuilt with one row per top-level node,
    ''' holding ClassID, the checked state and the text in that column order. Child nodes are not
    ''' written.
    ''' </summary>
    Friend Sub TreeView2Dataset(ByVal ClassID As String, ByRef arbol As TreeView, ByRef Datos As DataSet)
        Dim Data(2) As Object
        Datos.Clear()

        For i = 0 To arbol.GetNodeCount(False) - 1

            Data(0) = ClassID
            Data(1) = arbol.Nodes(i).Checked
            Data(2) = arbol.Nodes(i).Text

            Datos.Tables(0).Rows.Add(Data)
        Next

    End Sub

    ''' <summary>
    ''' The rows are updated in place instead of being rebuilt. For each top-level node, the row
    ''' whose column 0 equals ClassID and column 2 equals the node text gets its checked flag. Nodes
    ''' with no matching row are not added.
    ''' </summary>
    Friend Sub TreeView2Dataset(ByRef arbol As TreeView, ByRef Datos As DataSet, ByVal ClassID As String)
        Dim Data(2) As Object
        Dim I As Integer, J As Integer

        For I = 0 To arbol.GetNodeCount(False) - 1

            ' DoEvents inside both loops keeps the window responsive during the nodes-times-rows
            ' scan, but it also lets other UI events run midway.
            Application.DoEvents()

            Data(0) = ClassID
            Data(1) = arbol.Nodes(I).Checked
            Data(2) = arbol.Nodes(I).Text
            For J = Datos.Tables(0).Rows.Count - 1 To 0 Step -1

                Application.DoEvents()

                If Datos.Tables(0).Rows(J).Item(0) = Data(0) And Datos.Tables(0).Rows(J).Item(2) = Data(2) Then
                    Datos.Tables(0).Rows(J).Item(1) = Data(1)
                End If

            Next

        Next
    End Sub

    ''' <summary>
    ''' A tree is built under a synthetic "Permisos" root from the ParentID, ID_Modulo and
    ''' TextoArbol columns of every table in Datos. Check states then come from the table named
    ''' Permisos, so that table must exist and every table needs those three columns.
    ''' </summary>
    Friend Sub DataSet2TreeViewSeguridad(Datos As DataSet, ByRef arbol As TreeView)
        arbol.Nodes.Clear()

        Dim rootNode As New TreeNode("Permisos")
        arbol.Nodes.Add(rootNode)

        For Each Table As DataTable In Datos.Tables
            For Each Dr As DataRow In Table.Rows
                Dim ParentID = CStr(Dr("ParentID"))
                Dim IDModulo = CStr(Dr("ID_Modulo"))
                Dim ModuloNombre = Dr("TextoArbol").ToString
                Dim Modulo As TreeNode
                ' A child is attached only if its parent, found by ID_Modulo in the node Tag, is
                ' already in the tree. Rows must therefore come parents first, or the child is
                ' silently dropped.
                If ParentID <> "0" Then

                    Dim parentNode = FindNode(rootNode, ParentID)
                    If parentNode IsNot Nothing Then
                        Modulo = New TreeNode(ModuloNombre)
                        Modulo.Tag = IDModulo
                        parentNode.Nodes.Add(Modulo)
                    End If
                Else
                    ' Top-level rows go under the synthetic root, except one whose text is "RAIZ"
                    ' in any case.
                    If UCase(ModuloNombre) <> "RAIZ" Then
                        Modulo = New TreeNode(ModuloNombre)
                        Modulo.Tag = IDModulo
                        rootNode.Nodes.Add(Modulo)
                    End If

                End If
            Next
        Next

        ' Check states are applied before the top-level rollup below, because that rollup reads
        ' the children's states.
        For i As Integer = arbol.Nodes(0).GetNodeCount(False) - 1 To 0 Step -1
            CheckNode(arbol.Nodes(0).Nodes(i), Datos.Tables("Permisos"))
        Next

        ' Each top-level node is overwritten with the rollup result, so its own row in Permisos
        ' does not decide its check state.
        For i As Integer = arbol.Nodes(0).GetNodeCount(False) - 1 To 0 Step -1
            If IsAllChildNodesChecked(arbol.Nodes(0).Nodes(i)) Then
                arbol.Nodes(0).Nodes(i).Checked = True
            Else
                arbol.Nodes(0).Nodes(i).Checked = False
            End If
        Next

        arbol.Nodes(0).Expand()

        For i As Integer = arbol.Nodes(0).GetNodeCount(False) - 1 To 0 Step -1
            arbol.Nodes(0).Nodes(i).Expand()

        Next

        arbol.Refresh()
    End Sub

    ''' <summary>
    ''' The search is depth-first and stops at the first node whose Tag, as a string, equals id. The
    ''' root passed in is not tested itself.
    ''' </summary>
    Private Function FindNode(rootNode As TreeNode, id As String) As TreeNode
        For Each childNode As TreeNode In rootNode.Nodes
            If childNode.Tag IsNot Nothing AndAlso CStr(childNode.Tag) = id Then
                Return childNode
            Else
                Dim foundNode = FindNode(childNode, id)
                If foundNode IsNot Nothing Then
                    Return foundNode
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Branch nodes are colored dark blue and leaves get an 8-point regular font. Check states come
    ''' from column 1 of the Permisos rows whose TextoArbol equals the node text. Matching is by
    ''' text, so two nodes with the same text get the same state.
    ''' </summary>
    Private Sub CheckNode(rootNode As TreeNode, Datos As DataTable)
        If rootNode.Nodes.Count > 0 Then
            rootNode.ForeColor = Color.FromArgb(30, 59, 109)

            For Each childNode As TreeNode In rootNode.Nodes
                CheckNode(childNode, Datos)
            Next

            For Each childNode As TreeNode In rootNode.Nodes
                ' Quotes in the text are doubled so the Select filter literal stays valid. For
                ' example, D'Oro becomes TextoArbol='D''Oro'.
                For Each Dr As DataRow In Datos.Select(String.Format("TextoArbol='{0}'", childNode.Text.Replace("'", "''")))
                    If childNode.Text = Dr(2) Then
                        childNode.Checked = CBool(Dr(1))
                    End If
                Next
            Next

        Else
            ' The node must already belong to a TreeView, because its Font family is read from
            ' there.
            rootNode.NodeFont = New Font(rootNode.TreeView.Font.FontFamily, 8, FontStyle.Regular)

            For Each Dr As DataRow In Datos.Select(String.Format("TextoArbol='{0}'", rootNode.Text.Replace("'", "''")))
                If rootNode.Text = Dr("TextoArbol") Then
                    rootNode.Checked = CBool(Dr(1))

                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' This both reports and changes state. A leaf returns its own Checked value. A branch whose
    ''' descendants all report True checks itself and its direct children, then returns whether all
    ''' direct children are checked. For example, leaves True and False leave the branch unchanged
    ''' and return False.
    ''' </summary>
    Private Function IsAllChildNodesChecked(rootNode As TreeNode) As Boolean
        If rootNode.Nodes.Count > 0 Then
            Dim allChecked As Boolean = True

            For Each childNode As TreeNode In rootNode.Nodes
                If Not IsAllChildNodesChecked(childNode) Then
                    allChecked = False
                End If
            Next

            If allChecked Then
                rootNode.Checked = allChecked
                For Each childNode As TreeNode In rootNode.Nodes
                    childNode.Checked = True
                Next
            End If

            Dim completeAllChecked As Boolean = True
            For Each childNode As TreeNode In rootNode.Nodes
                If Not childNode.Checked Then
                    completeAllChecked = False
                End If
            Next

            Return completeAllChecked
        Else
            Return rootNode.Checked

        End If
    End Function

    ''' <summary>
    ''' Only leaf nodes are written back, through recursion from each top-level node. Branch check
    ''' states never reach the table.
    ''' </summary>
    Friend Sub TreeView2DatasetSeguridad(ByRef arbol As TreeView, ByRef Datos As DataSet, ByVal ClassID As String)

        For i As Integer = 0 To arbol.GetNodeCount(False) - 1
            Application.DoEvents() ' Permitir que otros eventos sean procesados
            ActualizarDataRowFromNode(arbol.Nodes(i), Datos.Tables(0), ClassID)
        Next
    End Sub

    ''' <summary>
    ''' Each row in Datos whose TextoArbol equals the leaf's text gets ClassID in column 0 and the
    ''' checked state in column 1.
    ''' </summary>
    Private Sub ActualizarDataRowFromNode(ByRef rootNode As TreeNode, ByRef Datos As DataTable, ByVal ClassID As String)
        If rootNode.Nodes.Count > 0 Then
            For Each childNode As TreeNode In rootNode.Nodes
                ActualizarDataRowFromNode(childNode, Datos, ClassID)
            Next
        Else
            Dim Data(2) As Object

            Data(0) = ClassID
            Data(1) = rootNode.Checked
            Data(2) = rootNode.Text

            For Each Dr As DataRow In Datos.Select(String.Format("TextoArbol='{0}'", CStr(Data(2)).Replace("'", "''")))
                If rootNode.Text = Dr("TextoArbol") Then
                    Dr(0) = Data(0)
                    Dr(1) = Data(1)
                    ' AcceptChanges returns every row to Unchanged, so the table reports no
                    ' pending changes after this update.
                    Datos.AcceptChanges()
                End If
            Next
        End If
    End Sub

#End Region

#Region "Rutinas config_file"

    ''' <summary>
    ''' config_file.xml is written to the current working directory, replacing any existing file. It
    ''' holds a Servidores element with Servidor "LOCAL" and a URL on the local host.
    ''' XDocument.ToString leaves out the XDeclaration, so the file starts at NewDataSet.
    ''' </summary>
    Friend Sub Create_config_file()
        Dim configDoc As XDocument

        Dim NewData As XElement
        Dim RowData As XElement

        Dim XmlData As String
        Dim UrlHQ As String
        Dim P As XElement
        Dim D As XElement
        configDoc = New XDocument(
            New XDeclaration("1.0", Nothing, "yes"),
            Nothing)

        NewData = New XElement(XName.[Get]("NewDataSet", ""))
        P = New XElement(XName.[Get]("Servidores", ""))
        RowData = New XElement(XName.[Get]("Servidor", ""))
        RowData.Add("LOCAL")
        P.Add(RowData)

        D = New XElement(XName.[Get]("URL", ""))
        D.Add("http://Localhost/KLKPOS/BACKOFFICEWS.asmx")
        P.Add(D)

        NewData.Add(P)
        configDoc.Add(NewData)
        XmlData = configDoc.ToString()
        My.Computer.FileSystem.WriteAllText("config_file.xml", XmlData, False)

    End Sub

    ''' <summary>
    ''' HW.xml is written the same way, with a single empty SERIAL element under HW.
    ''' </summary>
    Friend Sub Create_config_fileHD()
        Dim configDoc As XDocument

        Dim NewData As XElement
        Dim RowData As XElement

        Dim XmlData As String
        Dim UrlHQ As String
        Dim P As XElement
        Dim D As XElement
        configDoc = New XDocument(
            New XDeclaration("1.0", Nothing, "yes"),
            Nothing)

        NewData = New XElement(XName.[Get]("NewDataSet", ""))
        P = New XElement(XName.[Get]("HW", ""))
        RowData = New XElement(XName.[Get]("SERIAL", ""))
        RowData.Add("")
        P.Add(RowData)



        NewData.Add(P)
        configDoc.Add(NewData)
        XmlData = configDoc.ToString()
        My.Computer.FileSystem.WriteAllText("HW.xml", XmlData, False)

    End Sub

    ''' <summary>
    ''' splash.exe is started from the program folder with the quoted message and the duration as
    ''' arguments; for example, "Cargando" and 5 give "Cargando" 5. The method then polls every 20
    ''' ms for up to one second until a main window appears or the process exits. Every error is
    ''' swallowed.
    ''' </summary>
    Friend Sub Show_Progress(ByVal Message As String, ByVal Duration As Integer)

        Try
            'Ruta donde ubicamos el xePath
            myprocess.StartInfo.FileName = My.Application.Info.DirectoryPath & "\splash.exe"

            'Argumentos: Mensaje Duracion
            Message = """" & Message & """" & " " & Duration

            'Le enviamos los argumentos o parametros.
            myprocess.StartInfo.Arguments = Message

            Dim timeoutMs As Integer = 1000           ' tiempo máximo de espera (ms) para que la ventana aparezca
            Dim start As DateTime = DateTime.Now      ' marca de tiempo inicial

            ' Lanzamos el proceso
            Try
                myprocess.Start()

                ' Espera corta (loop que sale en cuanto aparece la ventana o se agota el timeout)
                While myprocess.MainWindowHandle.ToInt32() = 0 AndAlso (DateTime.Now - start).TotalMilliseconds < timeoutMs AndAlso Not myprocess.HasExited
                    Threading.Thread.Sleep(20)
                End While
            Catch ex As Exception
            End Try

        Catch
            ' No hace nada el splash no se ejecuto bien
        End Try
    End Sub

    ''' <summary>
    ''' Cierra el progreso de la Pantalla de la carga del POS si existe
    ''' </summary>
    Public Sub CerrarSplashRobusto()
        ' The signal file is written only while the splash process is still running. If
        ' Show_Progress never started the process, HasExited throws, and the Catch skips the
        ' signal.
        Try
            If Not IsNothing(myprocess) AndAlso Not myprocess.HasExited Then
                System.IO.File.WriteAllText(CERRAR_SPLASH_SIGNAL, DateTime.Now.ToString())
            End If
        Catch ex As Exception
            '' No hacemos nada si se genera un error y no se encuentra el progreso
        End Try
    End Sub

#End Region

#Region "Api Cedula Seniat Dolar Icv"

    ''' <summary>
    ''' Dashes are removed and the registry page for nationality E or V is downloaded. The fourth
    ''' bold fragment, with its tags removed and trailing spaces trimmed, is returned.
    ''' </summary>
    Public Function JsonCedula(ByVal R As String, ByVal Nacionalidad As String) As String
        Try
            R = R.Replace("-", "")
            Dim Url As String = ""

            Select Case Nacionalidad

                Case "E"
                    Url = "http://www.cne.gov.ve/web/registro_electoral/ce.php?nacionalidad=E&cedula= " & R

                Case "V"
                    Url = "http://www.cne.gov.ve/web/registro_electoral/ce.php?nacionalidad=V&cedula= " & R

            End Select

            Dim WC As New Net.WebClient
            Dim HTML As String = WC.DownloadString(Url)
            Dim RGX As RegularExpressions.Regex = New RegularExpressions.Regex("<b>.*?</b>")

            ' Fewer than four bold fragments, or a nationality other than E or V (which leaves Url
            ' empty), throws. The caller then receives the fixed error text, not a name.
            Dim matches As RegularExpressions.MatchCollection = RGX.Matches(HTML)
            Dim nombre As String = RTrim(matches(3).Value.Replace("<b>", "").Replace("</b>", ""))

            Return nombre
        Catch
            Return "Servidor del CNE no puede ser accesado"
        End Try
    End Function

    ''' <summary>
    ''' A failure while reading is turned into Status False with a message. Status is set to True
    ''' even when the loop reads no record.
    ''' </summary>
    Public Function xmlRazonSocial(ByVal Rif As String) As SeniatResponse

        Dim Respuesta As New SeniatResponse

        Rif = Rif.Replace("-", "")
        Dim XmlR As New XmlTextReader("http://contribuyente.seniat.gob.ve/getContribuyente/getrif?rif=" & Rif)
        XmlR.XmlResolver = Nothing
        Try

            XmlR.WhitespaceHandling = WhitespaceHandling.None
            ' The reader first moves past the declaration. The loop then expects each record's
            ' elements in exactly this order: Nombre, AgenteRetencionIVA, ContribuyenteIVA, Tasa.
            ' ReadElementString throws if another element comes first.
            XmlR.Read()

            While (XmlR.EOF = False)
                Dim dr As DataRow
                XmlR.Read()
                If XmlR.IsStartElement() = False Then
                    Exit While
                End If
                Dim t As String = XmlR.GetAttribute("rif:Rif")
                XmlR.Read()
                Respuesta.RazonSocial = XmlR.ReadElementString("rif:Nombre")
                Respuesta.AgenteRetencionIVA = XmlR.ReadElementString("rif:AgenteRetencionIVA")
                Respuesta.ContribuyenteIVA = XmlR.ReadElementString("rif:ContribuyenteIVA")
                ' The Tasa text is converted to Double using the current culture. If the
                ' conversion fails, the Catch branch runs.
                Respuesta.TasaRet = XmlR.ReadElementString("rif:Tasa")

                XmlR.Read()
            End While

            Respuesta.Status = True
            Return Respuesta
        Catch ex As Exception

            Respuesta.Status = False
            Respuesta.MensageError = "Servidor del Seniat no puede ser accesado."
            Return Respuesta

        Finally
            XmlR.Close()
        End Try

    End Function

#End Region

#Region "Clases Globales"

    ''' <summary>
    ''' Amounts are turned into Spanish words by walking a digit string with the shared cursor I.
    ''' The helper subs read Número at I, write xUnidad, xDecena or xCentena, and may advance I. Un
    ''' chooses "Un" or "Uno". On Error Resume Next in each member lets any failure continue with
    ''' partial text.
    ''' </summary>
    Friend Class MontoATexto

#Region "Variables Miembros"

        Dim Número As String

        Dim I As Integer
        Dim longitud As Integer
        Dim i_max As Integer
        Dim M As String
        Dim Texto As String
        Dim xUnidad As String
        Dim xDecena As String
        Dim xCentena As String
        Dim Un As Boolean
        Dim Ceros As Boolean
        Dim Si_Y As Boolean
        Dim Resultado As String
        Dim Resto As String
        Dim L As Short
        Dim posicion As Integer
        Dim tamano As Integer

#End Region

#Region "Procedimientos Privados"

        Private Sub Unidad()
            On Error Resume Next

            xUnidad = ""

            Select Case Mid(Número, I, 1)
                Case 1
                    If Un Then
                        xUnidad = "Un "
                    Else
                        xUnidad = "Uno "
                    End If
                Case 2 : xUnidad = "Dos "
                Case 3 : xUnidad = "Tres "
                Case 4 : xUnidad = "Cuatro "
                Case 5 : xUnidad = "Cinco "
                Case 6 : xUnidad = "Seis "
                Case 7 : xUnidad = "Siete "
                Case 8 : xUnidad = "Ocho "
                Case 9 : xUnidad = "Nueve "
            End Select

        End Sub

        Private Sub Decena()
            On Error Resume Next

            xDecena = ""

            Select Case Mid(Número, I, 1)
                Case 1

                    Select Case Mid(Número, I + 1, 1)
                        Case 0 : xDecena = "Diez "
                        Case 1 : xDecena = "Once "
                        Case 2 : xDecena = "Doce "
                        Case 3 : xDecena = "Trece "
                        Case 4 : xDecena = "Catorce "
                        Case 5 : xDecena = "Quince "
                        Case 6 : xDecena = "Dieciseis "
                        Case 7 : xDecena = "Diecisiete "
                        Case 8 : xDecena = "Dieciocho "
                        Case 9 : xDecena = "Diecinueve "
                    End Select

                Case 2

                    Select Case Mid(Número, I + 1, 1)
                        Case 0 : xDecena = "Veinte "
                        Case 1
                            If Un Then
                                xDecena = "Veintiun "
                            Else
                                xDecena = "Veintiuno "
                            End If
                        Case 2 : xDecena = "Veintidos "
                        Case 3 : xDecena = "Veintitres "
                        Case 4 : xDecena = "Veinticuatro "
                        Case 5 : xDecena = "Veinticinco "
                        Case 6 : xDecena = "Veintiseis "
                        Case 7 : xDecena = "Veintisiete "
                        Case 8 : xDecena = "Veintiocho "
                        Case 9 : xDecena = "Veintinueve "
                    End Select

                Case 3, 4, 5, 6, 7, 8, 9

                    Select Case Mid(Número, I, 1)
                        Case 3 : xDecena = "Treinta "
                        Case 4 : xDecena = "Cuarenta "
                        Case 5 : xDecena = "Cincuenta "
                        Case 6 : xDecena = "Sesenta "
                        Case 7 : xDecena = "Setenta "
                        Case 8 : xDecena = "Ochenta "
                        Case 9 : xDecena = "Noventa "
                    End Select

                    If Mid(Número, I + 1, 1) > 0 Then
                        I = I + 1
                        Unidad()
                        xDecena = xDecena + "y " + xUnidad
                    End If

            End Select


        End Sub

        Private Sub Centena()
            On Error Resume Next
            xCentena = ""

            Select Case Mid(Número, I, 1)
                Case 1 : If Mid(Número, I + 1, 1) = 0 And _
                            Mid(Número, I + 2, 1) = 0 Then
                        xCentena = "Cien "
                    Else
                        xCentena = "Ciento "
                    End If

                Case 2 : xCentena = "Doscientos "
                Case 3 : xCentena = "Trescientos "
                Case 4 : xCentena = "Cuatrocientos "
                Case 5 : xCentena = "Quinientos "
                Case 6 : xCentena = "Seiscientos "
                Case 7 : xCentena = "Setecientos "
                Case 8 : xCentena = "Ochocientos "
                Case 9 : xCentena = "Novecientos "

            End Select

            If Mid(Número, I + 1, 1) = 0 And _
               Mid(Número, I + 2, 1) = 0 Then
                xCentena = xCentena
            Else
                ' When the tens digit is not zero, Decena handles both the tens and the units.
                ' Otherwise only the units digit at I+2 is read.
                If Mid(Número, I + 1, 1) > 0 Then
                    I = I + 1
                    Decena()
                    xCentena = xCentena + xDecena
                Else
                    If Mid(Número, I + 2, 1) > 0 Then
                        I = I + 2
                        Unidad()
                        xCentena = xCentena + xUnidad
                    End If
                End If
            End If
        End Sub

        Private Sub Conectores()
            On Error Resume Next
            Select Case I
                Case 4, 5, 6
                    Texto = "Mil " + Texto
                Case 7, 8, 9
                    Texto = "Millones " + Texto
                Case 10, 11, 12
                    Texto = "Billones " + Texto
                Case 13, 14, 15
                    Texto = "Trillones " + Texto
            End Select
        End Sub

        Private Sub Decimales()
            On Error Resume Next
            ' The last two characters of the formatted amount are the cents.
            Número = Mid(M, longitud - 1, 2)

            I = 1
            Un = False

            ' "00" reads as "Con Cero Sobre Cien". A leading zero reads the unit alone, so "05"
            ' gives "Con Cero Cinco Céntimos". Other values go through Decena, so "56" gives "Con
            ' Cincuenta y Seis Céntimos".
            If Mid(Número, 1, 2) = 0 And Mid(Número, 2, 1) = 0 Then
                Texto = Texto + "Con Cero Sobre Cien"
            Else
                If Mid(Número, 1, 1) = 0 And Not Mid(Número, 2, 1) = 0 Then
                    I = 2 : Unidad()
                    Texto = Texto + "Con Cero " + xUnidad + "Céntimos"
                Else
                    Decena() : Texto = Texto + "Con " + xDecena + "Céntimos"
                End If
            End If
        End Sub

#End Region

#Region "Funciones Internas"

        Friend Function montoatexto(ByVal monto As Decimal)
            On Error Resume Next
            Dim str1 As String
            Dim str2 As String
            Dim str3 As String

            Resultado = ""

            Texto = ""

            ' The culture's decimal separator is used. The loop below strips leading non-digits,
            ' so a minus sign is dropped and negative amounts read like positive ones.
            M = Format(monto, "#####0.00")

            While Not IsNumeric(Left(M, 1))
                M = Right(M, Len(M) - 1)
            End While



            longitud = Len(M)
            ' i_max is the count of integer digits, after removing one separator and two decimals.
            ' For "1234,56" it is 4.
            i_max = longitud - 3

            I = 1
            Un = True

            Número = Mid(M, I, i_max)

            ' Each integer length from 1 to 12 has its own grouping path. Longer integer parts
            ' match no case, and only the cents text remains.
            Select Case i_max
                Case 1
                    If Mid(Número, I, 1) = 0 Then
                        Texto = "Cero "
                    Else
                        Un = False
                        Unidad() : Texto = xUnidad
                    End If
                Case 2
                    Un = False
                    Decena() : Texto = xDecena
                Case 3
                    Un = False
                    Centena() : Texto = xCentena
                Case 4
                    ' For "1234", Un is still True, so this gives "Un Mil " followed by
                    ' "Doscientos Treinta y Cuatro ".
                    Unidad() : Texto = xUnidad + "Mil "
                    I = 2 : Un = False
                    Centena() : Texto = Texto + xCentena
                Case 5
                    Un = True
                    Decena() : Texto = xDecena + "Mil "
                    I = 3 : Un = False
                    Centena() : Texto = Texto + xCentena
                Case 6
                    Centena() : Texto = xCentena + "Mil "
                    I = 4 : Un = False
                    Centena() : Texto = Texto + xCentena
                Case 7
                    Unidad()
                    ' With seven digits and a leading 1, this reads "Un Millón ". For 1000000 the
                    ' thousands and units groups are all zeros, so the text becomes "Un Millón Con
                    ' Cero Sobre Cien".
                    If Mid(Número, I, 1) <> 1 Then
                        Texto = xUnidad + "Millones "
                    Else
                        Texto = xUnidad + "Millón "
                    End If
                    I = 2
                    If Not Mid(Número, I, 3) = "000" Then
                        Centena() : Texto = Texto + xCentena + "Mil "
                    End If
                    I = 5 : Un = False
                    Centena() : Texto = Texto + xCentena
                Case 8
                    Decena() : Texto = xDecena + "Millones "
                    I = 3
                    If Not Mid(Número, I, 3) = "000" Then
                        Centena() : Texto = Texto + xCentena + "Mil "
                    End If
                    I = 6 : Un = False
                    Centena() : Texto = Texto + xCentena
                Case 9
                    Centena() : Texto = xCentena + "Millones "
                    I = 4
                    If Not Mid(Número, I, 3) = "000" Then
                        Centena() : Texto = Texto + xCentena + "Mil "
                    End If
                    I = 7 : Un = False
                    Centena() : Texto = Texto + xCentena
                Case 10
                    Un = True : I = 1
                    Unidad()
                    Texto = xUnidad + "Mil "
                    I = 2 : If Not Mid(Número, I, 3) = "000" Then
                        Centena()
                    End If
                    Texto = Texto + xCentena + "Millones "
                    I = 5 : If Not Mid(Número, I, 3) = "000" Then
                        Centena() : Texto = Texto + xCentena + "Mil "
                    End If
                    I = 8 : Un = False
                    Centena() : Texto = Texto + xCentena
                Case 11
                    Un = True : I = 1
                    If Not Mid(Número, I, 3) = "000" Then
                        Decena() : Texto = xDecena + "Mil "
                    End If
                    I = 3 : If Not Mid(Número, I, 3) = "000" Then
                        Centena()
                    End If
                    Texto = Texto + xCentena + "Millones "
                    I = 6 : If Not Mid(Número, I, 3) = "000" Then
                        Centena() : Texto = Texto + xCentena + "Mil "
                    End If
                    I = 9 : Un = False
                    Centena() : Texto = Texto + xCentena
                Case 12
                    Un = True : I = 1
                    Centena() : Texto = xCentena + "Mil "
                    I = 4 : If Not Mid(Número, I, 3) = "000" Then
                        Centena() : Texto = Texto + xCentena + "Millones "
                    Else
                        Texto = Texto + "Millones "
                    End If
                    I = 7 : If Not Mid(Número, I, 3) = "000" Then
                        Centena() : Texto = Texto + xCentena + "Mil "
                    End If
                    I = 10 : Un = False
                    Centena() : Texto = Texto + xCentena
            End Select

            str1 = ""
            str2 = ""
            str3 = ""

            Decimales()

            Resultado = Texto

            L = Len(Texto)

            ' Text over 75 characters is split at the last space at or before position 75. A
            ' remainder over 65 characters is split again at position 65 into str2 and str3.
            If L > 75 Then

                I = 75
                While Not Mid(Texto, I, 1) = " "
                    I = I - 1
                End While
                str1 = Mid(Texto, 1, I)
                Resto = Mid(Texto, I + 1, L - I)
                L = Len(Resto)

                If L > 65 Then
                    I = 65
                    While Not Mid(Resto, I, 1) = " "
                        I = I - 1
                    End While
                    str2 = Mid(Resto, 1, I)
                    str3 = Mid(Resto, I + 1, L - I)
                Else
                    str2 = Mid(Resto, 1, I)
                End If
            Else
                str1 = Texto
            End If

            ' The three parts are always joined with single spaces, so short text ends with two
            ' trailing spaces.
            Return str1 & " " & str2 & " " & str3

        End Function

#End Region

    End Class

    ''' <summary>
    ''' xmlRazonSocial returns this result. Status is False with MensageError set when the lookup
    ''' fails. TasaRet holds the Tasa value converted to a number.
    ''' </summary>
    Public Class SeniatResponse
        Public Status As Boolean = False
        Public MensageError As String = ""
        Public RazonSocial As String = ""
        Public AgenteRetencionIVA As String = ""
        Public ContribuyenteIVA As String = ""
        Public TasaRet As Double = 0
    End Class

#End Region



End Module
