' Drives an RFID reader through one client shared by all instances. Set the connection properties,
' then call AbrirPuerto: it opens the link chosen by TipoConexion, hooks the tag callbacks and
' sends a stop message. InventariarEtiquetas runs a one-second inventory while a thread-pool
' worker moves tags from a queue into the shared ListlogBaseEpcInfo; the callback fills that queue
' under the WaitRead lock. The write, lock and beep methods each build one message, select the tag
' by its TID where needed, send it synchronously and return False on a nonzero RtCode. Queue,
' flags, client and results are Shared, so only the connection settings differ between instances.
Imports System.Threading

Namespace GDotnet.Reader.Api
    Public Class RFID_GReader
        ''' <summary>
        ''' -1 matches no case in AbrirPuerto, so opening fails until TipoConexion is set to a value
        ''' from 0 to 3.
        ''' </summary>
        Private _TipoConexion As Integer = -1
        Private _Puerto As String = ""
        ''' <summary>
        ''' Used only by the RS232 and RS485 connection strings.
        ''' </summary>
        Private _BaudRate As Integer = 115200
        Private _DireccionIP As String = ""

        ''' <summary>
        ''' One consumed tag. NumLinea counts from 1 within an inventory run, and Userdata, Reserved
        ''' and EpcBlock hold empty strings rather than Nothing.
        ''' </summary>
        Public Structure BaseEpcInfo

            Public Property NumLinea As Integer
            Public Property EPC As String
            Public Property TID As String
            Public Property Userdata As String
            Public Property Reserved As String
            Public Property EpcBlock As String

        End Structure

        ''' <summary>
        ''' Shared, so every instance reads this one list and the consumer worker appends to it;
        ''' RunConsumer clears it at each start.
        ''' </summary>
        Public Shared Property _ListlogBaseEpcInfo As New List(Of BaseEpcInfo)

        Public Property TipoConexion As Integer
            Get
                Return _TipoConexion
            End Get
            Set(value As Integer)
                _TipoConexion = value
            End Set
        End Property

        Public Property Puerto As String
            Get
                Return _Puerto
            End Get
            Set(value As String)
                _Puerto = value
            End Set
        End Property

        Public Property BaudRate As Integer
            Get
                Return _BaudRate
            End Get
            Set(value As Integer)
                _BaudRate = value
            End Set
        End Property

        Public Property DireccionIP As String
            Get
                Return _DireccionIP
            End Get
            Set(value As String)
                _DireccionIP = value
            End Set
        End Property

        ''' <summary>
        ''' List(Of T) has no locking, so read it once InventariarEtiquetas has returned and its
        ''' worker has stopped adding.
        ''' </summary>
        Public Property ListlogBaseEpcInfo() As List(Of BaseEpcInfo)
            Get
                Return _ListlogBaseEpcInfo
            End Get
            Private Set(ByVal value As List(Of BaseEpcInfo))
                _ListlogBaseEpcInfo = value
            End Set
        End Property

        ''' <summary>
        ''' Two hex digits per byte, e.g. "0A1F" becomes {&amp;H0A, &amp;H1F}. An odd length throws
        ''' ArgumentException, and a non-hex pair makes Convert.ToByte throw FormatException.
        ''' </summary>
        Private Function HexStringToByteArray(hex As String) As Byte()
            If hex.Length Mod 2 <> 0 Then
                Throw New ArgumentException("La cadena hexadecimal debe tener una longitud par.")
            End If

            Dim length As Integer = hex.Length \ 2
            Dim bytes(length - 1) As Byte

            For i As Integer = 0 To length - 1
                bytes(i) = Convert.ToByte(hex.Substring(i * 2, 2), 16)
            Next

            Return bytes
        End Function


        ''' <summary>
        ''' Encodes the text as UTF-8 and writes each byte as two uppercase hex digits: "AB" gives
        ''' "4142", while "ñ" takes two bytes and gives "C3B1".
        ''' </summary>
        Public Function StringToHex(text As String) As String
            Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(text)
            Return String.Concat(bytes.Select(Function(b) b.ToString("X2")))
        End Function

        Private Shared ClientConn As Global.GDotnet.Reader.Api.DAL.GClient

        ''' <summary>
        ''' The Shared client is created by the first instance only, so every instance uses the
        ''' same client.
        ''' </summary>
        Public Sub New()
            If ClientConn Is Nothing Then
                ClientConn = New Global.GDotnet.Reader.Api.DAL.GClient()
            End If
        End Sub

        Public Function AbrirPuerto() As Boolean
            Try

                ' Inicializar conexión según el tipo
                Dim conexionExitosa As Boolean = False
                ' Each case returns the result of its Open call. Any other value leaves False,
                ' which leads to the port-error exception below.
                Select Case TipoConexion
                    Case 0
                        conexionExitosa = AbrirConexionRS232()
                    Case 1
                        conexionExitosa = AbrirConexionSerial485()
                    Case 2
                        conexionExitosa = AbrirConexionTcp()
                    Case 3
                        conexionExitosa = AbrirConexionUsbHid()
                    Case Else
                        conexionExitosa = False
                End Select

                ' The handlers are set on the shared client only after a link has opened, and they
                ' point at this instance.
                If conexionExitosa Then

                    ' Registrar para recibir las etiquetas.
                    ClientConn.OnEncapedTagEpcLog = New Global.GDotnet.Reader.Api.DAL.delegateEncapedTagEpcLog(AddressOf Me.OnEncapedTagEpcLog)
                    ClientConn.OnEncapedTagEpcOver = New Global.GDotnet.Reader.Api.DAL.delegateEncapedTagEpcOver(AddressOf Me.OnEncapedTagEpcOver)

                    ' Inicializar lector
                    Dim st As New Global.GDotnet.Reader.Api.Protocol.Gx.MsgBaseStop()
                    ' SendSynMsg fills RtCode in the message object itself. A nonzero code closes
                    ' the link and throws, and the Catch turns that into a message box.
                    ClientConn.SendSynMsg(st)
                    If (st.RtCode <> 0) Then
                        ClientConn.Close()
                        Throw New Exception("Error inicializando lector RFID")
                    End If


                    Return conexionExitosa
                Else
                    Throw New Exception("No se pudo abrir el puerto de comunicación.")
                End If

            Catch ex As Exception
                ' Every failure ends here, including an unknown TipoConexion: the text is shown
                ' and False is returned, so callers never receive an exception.
                MsgBox(ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Puerto and BaudRate are joined by a colon, e.g. "COM3:115200". All four openers use the
        ''' 3000 timeout and the Shared Status field.
        ''' </summary>
        Private Function AbrirConexionRS232() As Boolean
            ' Intenta abrir el puerto para una conexión RS232
            Return ClientConn.OpenSerial($"{Puerto}:{BaudRate}", 3000, Status)
        End Function

        ''' <summary>
        ''' Same string as RS232 with ":1" appended.
        ''' </summary>
        Private Function AbrirConexionSerial485() As Boolean
            ' Intenta abrir el puerto para una conexión RS485
            Return ClientConn.OpenSerial485($"{Puerto}:{BaudRate}:1", 3000, Status)
        End Function

        ''' <summary>
        ''' Here Puerto holds the TCP port, placed after DireccionIP with a colon, not a serial port
        ''' name.
        ''' </summary>
        Private Function AbrirConexionTcp() As Boolean
            ' Intenta abrir el puerto para una conexión TCP
            Return ClientConn.OpenTcp($"{DireccionIP}:{Puerto}", 3000, Status)
        End Function

        ''' <summary>
        ''' Puerto is passed alone as the device identifier, with no baud rate.
        ''' </summary>
        Private Function AbrirConexionUsbHid() As Boolean
            ' Intenta abrir el puerto para una conexión USB HID
            Return ClientConn.OpenUsbHid(Puerto, IntPtr.Zero, 3000, Status)
        End Function

        ''' <summary>
        ''' Runs on the client's callback thread. Only messages whose Result is 0 are queued, and
        ''' exceptions inside the lock are swallowed so they never reach the client.
        ''' </summary>
        Public Sub OnEncapedTagEpcLog(ByVal msg As Global.GDotnet.Reader.Api.DAL.EncapedLogBaseEpcInfo)
            If (msg IsNot Nothing) Then
                If (msg.logBaseEpcInfo.Result = 0) Then
                    Try
                        SyncLock WaitRead
                            ' Once the queue holds BuffMax (100000) entries, new tags are dropped
                            ' silently until the worker dequeues some.
                            If (BuffTag.Count < BuffMax) Then ' - modificado para que limite la cantidad de tags guardados
                                BuffTag.Enqueue(msg)
                            End If
                            ' The pulse is sent even when the tag was dropped. Monitor requires
                            ' the lock to be held, which is why it sits inside SyncLock.
                            Monitor.Pulse(WaitRead)
                        End SyncLock
                    Catch ex As Exception
                    End Try
                End If
            End If
        End Sub

        ''' <summary>
        ''' One value shared by all instances and by every Open call.
        ''' </summary>
        Private Shared Status As Global.GDotnet.Reader.Api.Protocol.Gx.eConnectionAttemptEventStatusType

        ' Delegate
        Public Sub OnEncapedTagEpcOver(ByVal msg As Global.GDotnet.Reader.Api.DAL.EncapedLogBaseEpcOver)
        End Sub

        ''' <summary>
        ''' Lock object for BuffTag, and the monitor the worker waits on.
        ''' </summary>
        Private Shared WaitRead As Object = New Object
        ''' <summary>
        ''' Hand-off between the callback thread and the consumer worker; every access happens
        ''' inside SyncLock WaitRead.
        ''' </summary>
        Private Shared BuffTag As New Queue(Of Global.GDotnet.Reader.Api.DAL.EncapedLogBaseEpcInfo)
        Private Shared BuffMax As Integer = 100000
        ''' <summary>
        ''' True while the worker should keep waiting for tags. RunConsumer also checks it, so a
        ''' second worker is never started.
        ''' </summary>
        Private Shared KeepConsumer As Boolean = False
        ''' <summary>
        ''' Starts signalled, so DisposeConsumer returns at once when no worker has run. RunConsumer
        ''' resets it and the worker sets it on exit.
        ''' </summary>
        Private Shared ConsumerDone As New ManualResetEvent(True)

        ''' <summary>
        ''' Blocks the caller for about one second plus the drain time. The worker starts before the
        ''' inventory and stops after the stop message, so tags reported in that window end up in
        ''' ListlogBaseEpcInfo.
        ''' </summary>
        Public Sub InventariarEtiquetas()
            Try
                ' Iniciar hilo de consumo
                RunConsumer()

                ' Iniciar inventario de etiquetas
                Dim msgBaseInventoryEpc As New Global.GDotnet.Reader.Api.Protocol.Gx.MsgBaseInventoryEpc()
                msgBaseInventoryEpc.AntennaEnable = &HF
                msgBaseInventoryEpc.InventoryMode = 0
                ' Requesting the TID puts each tag's Tid into the consumed records, the same value
                ' the write and lock methods filter on.
                msgBaseInventoryEpc.ReadTid = New Global.GDotnet.Reader.Api.Protocol.Gx.ParamEpcReadTid()
                msgBaseInventoryEpc.ReadTid.Mode = 0
                msgBaseInventoryEpc.ReadTid.Len = 6
                ClientConn.SendSynMsg(msgBaseInventoryEpc)
                ' A failed start is only reported; the method still waits and sends the stop
                ' message.
                If (msgBaseInventoryEpc.RtCode <> 0) Then
                    MsgBox(String.Format("Error: {0}, {1}", msgBaseInventoryEpc.RtCode, msgBaseInventoryEpc.RtMsg))
                End If
                ' Tags are collected only during this fixed one-second window.
                Threading.Thread.Sleep(1000)

                ' Detiene inventario de etiquetas
                Dim msgBaseStop As New Global.GDotnet.Reader.Api.Protocol.Gx.MsgBaseStop()
                ClientConn.SendSynMsg(msgBaseStop)
                If (msgBaseStop.RtCode <> 0) Then
                    MsgBox(String.Format("Error: {0}, {1}", msgBaseStop.RtCode, msgBaseStop.RtMsg))
                End If

                ' Detiene hilo de consumo
                DisposeConsumer()
            Catch ex As Exception
            Finally
                ' This also runs after success, so the stop message and DisposeConsumer repeat.
                ' The second DisposeConsumer returns at once because ConsumerDone is already set,
                ' and a failing stop is ignored.
                Try
                    ' Detiene inventario de etiquetas
                    Dim msgBaseStop As New Global.GDotnet.Reader.Api.Protocol.Gx.MsgBaseStop()
                    ClientConn.SendSynMsg(msgBaseStop)
                Catch
                End Try

                ' Detiene hilo de consumo
                DisposeConsumer()
            End Try
        End Sub

        ''' <summary>
        ''' Starts at most one worker: if KeepConsumer is already True, nothing happens.
        ''' </summary>
        Private Sub RunConsumer()
            If (Not KeepConsumer) Then
                Dim cont As Long
                KeepConsumer = True
                ' Only the result list is cleared. Tags that reach BuffTag after an earlier run
                ' ended are consumed into this new list.
                ListlogBaseEpcInfo.Clear()

                ' Numbering restarts at 1 for each run; cont lives only in this run's closure.
                cont = 1

                ' Iniciar Hilo de consumo
                ConsumerDone.Reset()
                ThreadPool.QueueUserWorkItem(Sub(o)
                                                 While (True)
                                                     Try
                                                         Dim msg As Global.GDotnet.Reader.Api.DAL.EncapedLogBaseEpcInfo = Nothing

                                                         SyncLock WaitRead
                                                             ' The worker leaves only when the queue is empty and
                                                             ' KeepConsumer is False, so every tag queued before
                                                             ' DisposeConsumer gets drained. The 1000 ms timeout
                                                             ' re-checks the flag even if a pulse arrived while
                                                             ' nobody was waiting.
                                                             If (BuffTag.Count <= 0) Then
                                                                 If (Not KeepConsumer) Then Exit While
                                                                 Monitor.Wait(WaitRead, 1000)
                                                             Else
                                                                 msg = BuffTag.Dequeue()
                                                             End If
                                                         End SyncLock

                                                         ' Nothing here means the wait ended without a tag,
                                                         ' and the loop checks again.
                                                         If (msg IsNot Nothing) Then
                                                             ' Consumir mensaje
                                                             Dim epcInfo As New BaseEpcInfo()

                                                             epcInfo.NumLinea = cont

                                                             ' Mid is 1-based. If character 14 is "0", characters
                                                             ' 1-13 are kept; otherwise characters 2-13. This
                                                             ' matches the flag EscribirEtiquetas writes after
                                                             ' the 13-digit code: "0123456789012" followed by "1"
                                                             ' gives back "123456789012".
                                                             epcInfo.EPC = If(Mid(msg.logBaseEpcInfo.Epc, 14, 1) = "0", Mid(msg.logBaseEpcInfo.Epc, 1, 13), Mid(msg.logBaseEpcInfo.Epc, 2, 12))
                                                             epcInfo.TID = msg.logBaseEpcInfo.Tid
                                                             epcInfo.Userdata = If(IsNothing(msg.logBaseEpcInfo.Userdata), "", msg.logBaseEpcInfo.Userdata)
                                                             epcInfo.Reserved = If(IsNothing(msg.logBaseEpcInfo.Reserved), "", msg.logBaseEpcInfo.Reserved)
                                                             epcInfo.EpcBlock = If(IsNothing(msg.logBaseEpcInfo.EpcBlock), "", msg.logBaseEpcInfo.EpcBlock)
                                                             ' Added on the worker thread. The caller reads the
                                                             ' list after DisposeConsumer has waited for this
                                                             ' thread.
                                                             ListlogBaseEpcInfo.Add(epcInfo)
                                                             cont = cont + 1
                                                         End If

                                                     Catch ex As Exception

                                                     End Try
                                                 End While
                                                 ' Tells DisposeConsumer that draining has finished;
                                                 ' only Exit While reaches this line.
                                                 ConsumerDone.Set()
                                             End Sub)
            End If
        End Sub


        ''' <summary>
        ''' Clears the flag, wakes the worker and blocks until the worker has emptied BuffTag and
        ''' exited.
        ''' </summary>
        Private Sub DisposeConsumer()
            KeepConsumer = False
            Try
                SyncLock WaitRead
                    ' Without this pulse, a waiting worker would see the cleared flag only after
                    ' its 1000 ms timeout.
                    Monitor.Pulse(WaitRead)
                End SyncLock
            Catch ex As Exception
            End Try
            ConsumerDone.WaitOne()
        End Sub


        ''' <summary>
        ''' Writes a barcode into the EPC bank (Area 1) of the tag whose TID matches. Any exception
        ''' returns False with its message in Error.
        ''' </summary>
        Public Function EscribirEtiquetas(CodigoBarra As String, TID As String, Password As String, ByRef [Error] As String) As Boolean
            Try

                ' Kept because the padding below changes the length, and the final flag digit
                ' depends on whether the original length was 12.
                Dim LargoOriginal As Integer = CodigoBarra.Length
                ' A 12-digit code becomes 13 digits with a leading zero; other lengths are written
                ' as given.
                If (CodigoBarra.Length = 12) Then
                    CodigoBarra = CodigoBarra.PadLeft(13, "0")
                End If

                Dim msgWtiteEpc As New Global.GDotnet.Reader.Api.Protocol.Gx.MsgBaseWriteEpc()
                msgWtiteEpc.AntennaEnable = &HF
                msgWtiteEpc.Area = 1
                msgWtiteEpc.Start = 1

                ' Planteamos el Codigo segun formato ISO/IEC 15962
                Dim EPC As Integer = If(CodigoBarra.Length Mod 4 = 0, CodigoBarra.Length / 4, CodigoBarra.Length / 4 + 1)
                ' EPC is a word count computed with "/", which gives a Double that is rounded to
                ' even on assignment: 13 digits give 13 / 4 + 1 = 4.25, so 4. Shifting by 11 fills
                ' the top five bits of a 16-bit header: 4 << 11 = 8192 = "2000". The flag "1" or
                ' "0" follows the code. A code longer than 124 characters makes the shifted value
                ' exceed UInt16, which throws into the Catch.
                CodigoBarra = (Convert.ToString(CType(EPC << 11, UInt16), 16)).PadLeft(4, "0") & CodigoBarra & (If(LargoOriginal = 12, "1", "0"))
                ' Pads to the header plus EPC words: "2000" plus 13 digits plus the flag is 18
                ' characters, padded to (4 + 1) * 4 = 20. Longer data is not truncated.
                msgWtiteEpc.HexWriteData = CodigoBarra.Trim().PadRight((EPC + 1) * 4, "0")
                msgWtiteEpc.BwriteData = Global.GDotnet.Reader.Api.Utils.Util.ConvertHexStringToByteArray(msgWtiteEpc.HexWriteData)


                Dim HexString As String = TID
                ' The filter selects tags whose area 2 bits, starting at bit 0, match the given
                ' TID hex.
                msgWtiteEpc.Filter = New Global.GDotnet.Reader.Api.Protocol.Gx.ParamEpcFilter()
                msgWtiteEpc.Filter.Area = 2
                msgWtiteEpc.Filter.BitStart = 0
                msgWtiteEpc.Filter.HexData = HexString
                msgWtiteEpc.Filter.BData = Global.GDotnet.Reader.Api.Utils.Util.ConvertHexStringToByteArray(msgWtiteEpc.Filter.HexData)
                ' The bit length is bytes × 8: a 24-digit TID gives 12 bytes and 96 bits. More
                ' than 31 bytes overflows the Byte cast and throws.
                msgWtiteEpc.Filter.BitLength = CType((msgWtiteEpc.Filter.BData.Length * 8), Byte)
                ' Passwords shorter than 8 hex digits get leading zeros, e.g. "1234" becomes
                ' "00001234"; longer ones are sent whole.
                msgWtiteEpc.HexPassword = Password.PadLeft(8, "0")

                ClientConn.SendSynMsg(msgWtiteEpc)
                ' SendSynMsg sets RtCode; only a nonzero code fills Error with that code and its
                ' message.
                If (msgWtiteEpc.RtCode <> 0) Then
                    [Error] = String.Format("Error: {0}, {1}", msgWtiteEpc.RtCode, msgWtiteEpc.RtMsg)
                    Return False
                End If

                Return True
            Catch ex As Exception
                [Error] = ex.Message
                Return False
            End Try
        End Function


        ''' <summary>
        ''' Writes UserData into area 3 from word 0 with the same length-header scheme as
        ''' EscribirEtiquetas, but with integer division and no flag digit, and selects the tag by
        ''' TID.
        ''' </summary>
        Public Function EscribirDataUserEtiquetas(UserData As String, TID As String, Password As String, ByRef [Error] As String) As Boolean
            Try


                Dim msgWtiteEpc As New Global.GDotnet.Reader.Api.Protocol.Gx.MsgBaseWriteEpc()
                msgWtiteEpc.AntennaEnable = &HF
                msgWtiteEpc.Area = 3
                msgWtiteEpc.Start = 0


                ' Planteamos los datos del usuario segun formato ISO/IEC 15962
                Dim Data As Integer = If(UserData.Length Mod 4 = 0, UserData.Length \ 4, UserData.Length \ 4 + 1)
                ' "ABCDEF" has 6 digits, so 6 \ 4 + 1 = 2 words, and 2 << 11 = 4096 = "1000". That
                ' gives "1000ABCDEF", which is padded to 12 characters as "1000ABCDEF00".
                UserData = (Convert.ToString(CType(Data << 11, UInt16), 16)).PadLeft(4, "0") & UserData
                msgWtiteEpc.HexWriteData = UserData.Trim().PadRight((Data + 1) * 4, "0")
                msgWtiteEpc.BwriteData = Global.GDotnet.Reader.Api.Utils.Util.ConvertHexStringToByteArray(msgWtiteEpc.HexWriteData)


                Dim HexString As String = TID
                ' Same TID filter and password padding as EscribirEtiquetas.
                msgWtiteEpc.Filter = New Global.GDotnet.Reader.Api.Protocol.Gx.ParamEpcFilter()
                msgWtiteEpc.Filter.Area = 2
                msgWtiteEpc.Filter.BitStart = 0
                msgWtiteEpc.Filter.HexData = HexString
                msgWtiteEpc.Filter.BData = Global.GDotnet.Reader.Api.Utils.Util.ConvertHexStringToByteArray(msgWtiteEpc.Filter.HexData)
                msgWtiteEpc.Filter.BitLength = CType((msgWtiteEpc.Filter.BData.Length * 8), Byte)
                msgWtiteEpc.HexPassword = Password.PadLeft(8, "0")

                ClientConn.SendSynMsg(msgWtiteEpc)
                If (msgWtiteEpc.RtCode <> 0) Then
                    [Error] = String.Format("Error: {0}, {1}", msgWtiteEpc.RtCode, msgWtiteEpc.RtMsg)
                    Return False
                End If

                Return True
            Catch ex As Exception


                Return False
            End Try
        End Function

        ''' <summary>
        ''' Same scheme as EscribirDataUserEtiquetas, but written into area 0 from word 0.
        ''' </summary>
        Public Function EscribirReservedDataEtiquetas(ReservedData As String, TID As String, Password As String, ByRef [Error] As String) As Boolean
            Try


                Dim msgWtiteEpc As New Global.GDotnet.Reader.Api.Protocol.Gx.MsgBaseWriteEpc()
                msgWtiteEpc.AntennaEnable = &HF
                msgWtiteEpc.Area = 0
                msgWtiteEpc.Start = 0

                ' Planteamos la reserva de datos segun formato ISO/IEC 15962
                Dim Reserva As Integer = If(ReservedData.Length Mod 4 = 0, ReservedData.Length \ 4, ReservedData.Length \ 4 + 1)
                ' An 8-digit value needs no padding: 8 \ 4 = 2 words, the header is "1000", and
                ' "1000" plus 8 digits is already (2 + 1) * 4 = 12 characters.
                ReservedData = (Convert.ToString(CType(Reserva << 11, UInt16), 16)).PadLeft(4, "0") & ReservedData
                msgWtiteEpc.HexWriteData = ReservedData.Trim().PadRight((Reserva + 1) * 4, "0")
                msgWtiteEpc.BwriteData = Global.GDotnet.Reader.Api.Utils.Util.ConvertHexStringToByteArray(msgWtiteEpc.HexWriteData)


                Dim HexString As String = TID
                msgWtiteEpc.Filter = New Global.GDotnet.Reader.Api.Protocol.Gx.ParamEpcFilter()
                msgWtiteEpc.Filter.Area = 2
                msgWtiteEpc.Filter.BitStart = 0
                msgWtiteEpc.Filter.HexData = HexString
                msgWtiteEpc.Filter.BData = Global.GDotnet.Reader.Api.Utils.Util.ConvertHexStringToByteArray(msgWtiteEpc.Filter.HexData)
                msgWtiteEpc.Filter.BitLength = CType((msgWtiteEpc.Filter.BData.Length * 8), Byte)
                msgWtiteEpc.HexPassword = Password.PadLeft(8, "0")

                ClientConn.SendSynMsg(msgWtiteEpc)
                If (msgWtiteEpc.RtCode <> 0) Then
                    [Error] = String.Format("Error: {0}, {1}", msgWtiteEpc.RtCode, msgWtiteEpc.RtMsg)
                    Return False
                End If

                Return True
            Catch ex As Exception

                Return False
            End Try
        End Function

        ''' <summary>
        ''' Sends MsgBaseLockEpc with Area 1 and Mode 0 to tags matching the TID;
        ''' DesBloquearEtiquetas is identical except for Area 0.
        ''' </summary>
        Public Function BloquearEtiquetas(TID As String, Password As String, ByRef [Error] As String) As Boolean
            Try
                Dim msgBaseLockEpc As New Global.GDotnet.Reader.Api.Protocol.Gx.MsgBaseLockEpc()
                msgBaseLockEpc.AntennaEnable = &HF
                msgBaseLockEpc.Area = 1
                msgBaseLockEpc.Mode = 0


                Dim HexString As String = TID

                msgBaseLockEpc.Filter = New Global.GDotnet.Reader.Api.Protocol.Gx.ParamEpcFilter()
                msgBaseLockEpc.Filter.Area = 2
                msgBaseLockEpc.Filter.BitStart = 0
                msgBaseLockEpc.Filter.HexData = HexString
                msgBaseLockEpc.Filter.BData = Global.GDotnet.Reader.Api.Utils.Util.ConvertHexStringToByteArray(msgBaseLockEpc.Filter.HexData)
                ' Same bit-length rule as the write methods: TID bytes × 8, with at most 31 bytes.
                msgBaseLockEpc.Filter.BitLength = CType((msgBaseLockEpc.Filter.BData.Length * 8), Byte)
                msgBaseLockEpc.HexPassword = Password.PadLeft(8, "0")

                ClientConn.SendSynMsg(msgBaseLockEpc)

                If (msgBaseLockEpc.RtCode <> 0) Then
                    [Error] = String.Format("Error: {0}, {1}", msgBaseLockEpc.RtCode, msgBaseLockEpc.RtMsg)
                    Return False
                End If

                Return True
            Catch ex As Exception

                Return False
            End Try
        End Function

        ''' <summary>
        ''' Counterpart of BloquearEtiquetas; the message differs only in Area, 0 instead of 1.
        ''' </summary>
        Public Function DesBloquearEtiquetas(TID As String, Password As String, ByRef [Error] As String) As Boolean
            Try
                Dim msgBaseLockEpc As New Global.GDotnet.Reader.Api.Protocol.Gx.MsgBaseLockEpc()
                msgBaseLockEpc.AntennaEnable = &HF
                msgBaseLockEpc.Area = 0
                msgBaseLockEpc.Mode = 0


                Dim HexString As String = TID

                msgBaseLockEpc.Filter = New Global.GDotnet.Reader.Api.Protocol.Gx.ParamEpcFilter()
                msgBaseLockEpc.Filter.Area = 2
                msgBaseLockEpc.Filter.BitStart = 0
                msgBaseLockEpc.Filter.HexData = HexString
                msgBaseLockEpc.Filter.BData = Global.GDotnet.Reader.Api.Utils.Util.ConvertHexStringToByteArray(msgBaseLockEpc.Filter.HexData)
                msgBaseLockEpc.Filter.BitLength = CType((msgBaseLockEpc.Filter.BData.Length * 8), Byte)
                msgBaseLockEpc.HexPassword = Password.PadLeft(8, "0")
                ClientConn.SendSynMsg(msgBaseLockEpc)

                If (msgBaseLockEpc.RtCode <> 0) Then
                    [Error] = String.Format("Error: {0}, {1}", msgBaseLockEpc.RtCode, msgBaseLockEpc.RtMsg)
                    Return False
                End If

                Return True
            Catch ex As Exception

                Return False
            End Try
        End Function


        ''' <summary>
        ''' Sends two messages in order, MsgAppSetBeepOnOff then MsgAppSetBeep, and stops at the
        ''' first nonzero RtCode.
        ''' </summary>
        Public Function EmitirBeep(ByRef [Error] As String) As Boolean
            Try
                Dim msgSetBeepOnOff As New Global.GDotnet.Reader.Api.Protocol.Gx.MsgAppSetBeepOnOff()
                msgSetBeepOnOff.OnOff = Global.GDotnet.Reader.Api.Utils.Util.ConvertHexStringToByteArray(1)(0)
                ClientConn.SendSynMsg(msgSetBeepOnOff)
                If (msgSetBeepOnOff.RtCode <> 0) Then
                    [Error] = String.Format("Error: {0}, {1}", msgSetBeepOnOff.RtCode, msgSetBeepOnOff.RtMsg)
                    Return False
                End If

                Dim msgSetBeep As New Global.GDotnet.Reader.Api.Protocol.Gx.MsgAppSetBeep()
                msgSetBeep.BeepType = Global.GDotnet.Reader.Api.Utils.Util.ConvertHexStringToByteArray(1)(0)
                ClientConn.SendSynMsg(msgSetBeep)
                If (msgSetBeep.RtCode <> 0) Then
                    [Error] = String.Format("Error: {0}, {1}", msgSetBeep.RtCode, msgSetBeep.RtMsg)
                    Return False
                End If
                Return True
            Catch ex As Exception

                Return False
            End Try
        End Function
    End Class
End Namespace
