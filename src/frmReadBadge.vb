Option Explicit On

Imports Microsoft.Win32
Public Class frmReadBadge

   ''' <summary>
   ''' Every frame starts with '$' and ends with CR, and WriteCOMM looks for these same two
   ''' characters.
   ''' </summary>
   Const bSTX = &H24
   Const bETX = &HD

   Const glcSignatureCardBT = "CALRAVIACA"

   Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Int32)

   Public Structure BadgeData
      Public SN As String
      Public COLORE As Integer
      Public TIPOCARTA As Integer
      Public VALID As Boolean
   End Structure

   Private Enum enErrorReadBadge
      ''' <summary>
      ''' These are the same numbers FindBadge passes to Err.Raise, so ERRNUMBER can be compared
      ''' with these members.
      ''' </summary>
      errBadgeNotBT = 10099
      errBadgeRead = 10101
      errBadgeAlreadyInDB = 10102
      errBadgeNotTypeOK = 10103
   End Enum


   Private glAbortFindCom As Boolean
   Private glComPort As Integer


   ''' <summary>
   ''' Address of the reader that answered, or -1 if none. GestFrame accepts only replies carrying
   ''' this address.
   ''' </summary>
   Private lcNumLett As Integer
   Private lcAbort As Boolean

   'buffer che contengono quanto letto/scritto nella tessera
   ''' <summary>
   ''' 33 slots, one per card block 0-32. An empty slot is not wanted, and any other value asks
   ''' ReadBadgeMB to read that block. After a read each slot holds 16 characters.
   ''' </summary>
   Private BufferBlockRead(32) As String
   Private BufferBlockWrite(32) As String


   Public lcNoInsert As Boolean

   Private myBadge As BadgeData

#Region " Com "
   ''' <param name="BufferIn">Stringa da trasmettere</param>
   ''' <param name="BufferOut">Stringa ricevuta</param>
   ''' <param name="BufferCOMMOut">Byte successivi al commando ricevuto completo (se ci sono..)</param>
   ''' <param name="Pausa">Pausa durante l'attesa di chars</param>
   Private Function WriteCOMM(ByVal BufferIn As String, _
                              ByRef BufferOut As String, _
                       Optional ByRef BufferCOMMOut As String = "", _
                       Optional ByVal Pausa As Double = 0.3) As Boolean


      Dim TimerStart As Double
      Dim j As Integer
      Dim PosCR As Integer
      Dim lcStr As String
      Dim Frame As String
      Dim FoundAll As Boolean

      'Scarto eventuali dati residui
      COMM1.DiscardInBuffer()

      ' The leftover bytes are thrown away above so they cannot be taken as the reply to this
      ' command.
      lcStr = ""
      Frame = ""
      FoundAll = False
      j = 0
      PosCR = 0

      TimerStart = Microsoft.VisualBasic.DateAndTime.Timer

      Ins2Log(BufferIn, "TX", True)

      System.Windows.Forms.Application.DoEvents()
      COMM1.Write(BufferIn)

      ' Pausa is in seconds, since Timer counts seconds, and the wait is measured from before the
      ' write.
      Do While Microsoft.VisualBasic.DateAndTime.Timer < (TimerStart + Pausa)

         'leggo i bytes ricevuti e lo appendo a lcstr
         Do While COMM1.BytesToRead > 0
            Dim x As Byte
            x = COMM1.ReadByte
            lcStr = lcStr + Chr(x)
         Loop

         System.Windows.Forms.Application.DoEvents()

         'sincronizzo: aspetto il primo '$' e poi aspetto che arrivi tutto l'array ( come riportato nel datalen)
         j = InStr(lcStr, Chr(bSTX))

         ' vado a cercare il CR che segna la line di chiusura della risposta!
         PosCR = InStr(lcStr, Chr(bETX))

         If (PosCR > 0) And (j > 0) Then

            ' A CR that comes before the first '$' closes a fragment with no start. Everything up
            ' to that CR is dropped and the search starts again.
            If PosCR > j Then
               'calcolo se ci sono tutti i bytes della risposta da cui ricavo la lunghezza in datalen

               Dim datalen As Integer
               ' A frame is '$', reader address, two length bytes (high byte first), datalen
               ' payload bytes, two checksum bytes and CR, so a whole frame is datalen + 7
               ' characters. Example: length bytes 0x00 0x03 give datalen 3 and a 10-character
               ' frame. The length bytes are taken two and three characters after the '$', so
               ' stray bytes before it do not shift them.
               datalen = Asc(Mid(lcStr, j + 2, 1)) * 256
               datalen = datalen + Asc(Mid(lcStr, j + 3, 1))


               'se ci sono tutti allora so qual'è la lunghezza del datalen

               Frame = Mid(lcStr, j, datalen + 4 + 3)
               ' A shorter cut means the rest of the frame has not arrived yet, so reading goes on
               ' until the timeout.
               If Len(Frame) <> (datalen + 4 + 3) Then
                  'NON CI SONO TUTTI I BYTES riprovo.. !

               Else

                  ' Characters after the frame are handed back to the caller rather than
                  ' dropped.
                  BufferCOMMOut = Mid(lcStr, j + datalen + 4 + 3)

                  BufferOut = Frame

                  FoundAll = True

                  Ins2Log(Frame, "RX", True)
                  WriteCOMM = FoundAll
                  Exit Function
               End If

            Else

               'non valido: rimuovo dalla stringa tutto quello che è da j alla prima occorrenza di CR
               '...che così sarà eliminata
               lcStr = Mid(lcStr, PosCR + 1)

               Ins2Log(lcStr, "RX Data invalid", True)

            End If



         End If

         System.Windows.Forms.Application.DoEvents()

         ' lcAbort is set by the Abort button, which can run during the DoEvents calls above.
         If lcAbort Then
            Exit Do
         End If


      Loop

      ' On timeout or abort, whatever partial data was collected is returned along with False.
      BufferOut = lcStr

      Ins2Log(lcStr, "RX Timeout", True)

      WriteCOMM = FoundAll

   End Function


   Sub CLOSECOMLETTORE()
      'E' previsto lo stop in quanto da problemi se nn.. :(

      If COMM1.IsOpen Then COMM1.Close()

   End Sub

   'ritorna true se ha trovato un lettore
   Function InitLettore(ByRef ERROUT As String, _
                Optional ByVal NumLETTORE As Integer = -1) As Boolean

      Dim i As Integer

      Dim LETTOREFOUND As Boolean

      Dim LCCMD As String
      Dim LCRESP As String
      Dim LCStatus As Integer

      Dim LCSTR As String
      Dim ReaderStatus As Integer
      Dim StartVal As Integer
      Dim EndVal As Integer

      LETTOREFOUND = False

      LCStr = ""
      LCRESP = ""

      COMM1.DataBits = 8
      COMM1.BaudRate = 38400
      COMM1.StopBits = IO.Ports.StopBits.One
      COMM1.Handshake = IO.Ports.Handshake.None
      COMM1.Parity = IO.Ports.Parity.None
      ' DiscardNull is False by default and ParityReplace acts only with parity: Mono implements neither.
      COMM1.PortName = "COM" & glComPort


      If COMM1.IsOpen Then COMM1.Close()

      Try
         COMM1.Open()
      Catch ex As Exception
         Ins2Log(ex.Message, "", False)
         ' If the port cannot be opened, the error is logged and the result is False.
         Exit Function

      End Try

      lblOpe.Text = Replace(My.Resources.OPENCOM, "%1", glComPort)

      lcNumLett = -1
      lcAbort = False

      ' The default probes address 0 only. Any other value probes addresses 0 to 3, not the number
      ' given.
      If NumLETTORE = -1 Then
         StartVal = 0
         EndVal = 0
      Else
         StartVal = 0
         EndVal = 3
      End If

      For i = StartVal To EndVal

         lcNumLett = i
         LCCMD = BuildFindLettore(i)
         ' Each probe waits up to 1 second. Any well-formed 0x90 reply counts as a reader,
         ' whatever its status byte.
         LCStatus = WriteCOMM(LCCMD, LCRESP, LCSTR, 1)

         If LCStatus Then

            'Reply $0x03 0x03 NumLettore Errore
            LCStatus = GestFrame(LCRESP, &H90, ReaderStatus)

            If LCStatus Then
               'HO trovato il mio lettore alla porta i
               lcNumLett = i
               LETTOREFOUND = True
               Exit For
            Else
               lcNumLett = -1
            End If

         Else
            lcNumLett = -1

         End If

      Next

      If lcNumLett = -1 Then
         'nessun lettore trovato
         ERROUT = Replace(My.Resources.NOREADER, "%1", glComPort)

      End If

      InitLettore = LETTOREFOUND

   End Function

   'Legge ritorna TRUE  od FALSE se impossibile
   Private Function ACTReadBlock(ByVal lcNumLett As Integer, _
                                 ByVal StartBck As Integer, _
                                 ByVal NumBck As Integer, _
                                 ByRef ERROUT As String) As Boolean


      Dim LCCOMM As String
      Dim LCRESP As String
      Dim LCSTatus As Integer
      Dim LCStr As String
      Dim lcLen As Integer
      Dim LCReadOK As Boolean
      Dim j As Integer
      Dim t As Integer

      On Error Resume Next

      Call Ins2Log("Leggo blocco " & StartBck & " lunghezza " & NumBck, "", False)

      lblOpe.Text = Replace(My.Resources.READBLOCK, "%1", StartBck)

      t = 1
      Do

         LCReadOK = False
         LCResp = ""
         LCCOMM = BuildReadBlockMB(lcNumLett, StartBck, NumBck)

         LCSTatus = WriteCOMM(LCCOMM, LCResp)

         If LCSTatus Then

            LCSTatus = GestFrame(LCResp, &H93, LCStr, NumBck)
            Call Ins2Log("Status:" & LCStr, "RX", False)


            If LCSTatus And LCStr = 1 Then
               LCResp = GetRowDataMB(LCResp, NumBck)
               lcLen = 1
               ' Slots marked "WAIT" are filled in index order with consecutive 16-character
               ' chunks.
               For j = LBound(BufferBlockRead) To UBound(BufferBlockRead)
                  If BufferBlockRead(j) = "WAIT" Then
                     BufferBlockRead(j) = Mid(LCResp, lcLen, 16)
                     lcLen = lcLen + 16
                  End If
               Next
               LCReadOK = True
               Exit Do
            End If
         End If
         Sleep(100)
         t = t + 1
      Loop Until t > 3

      If Not LCReadOK Then
         ERROUT = My.Resources.ERRRETRY
         ACTReadBlock = False

         Exit Function
      End If

      ACTReadBlock = True

   End Function

   Public Function FINDCOM() As Boolean
      ' ritorna TRUE se il programmatore e' stato trovato altrimenti ritorna FALSE

      Dim FINDCOMOK As Boolean

      Dim LCERROR As String
      Dim FTDIRegEntry As RegistryKey
      Dim PortNum As String
      Dim key As String
      Dim RegKey As String
      Dim LCStatus As Integer

      FINDCOMOK = False

      LCERROR = ""

      On Error Resume Next

      glAbortFindCom = False

      Call Ins2Log(" - - - - Ricerca programmatore - - - - ", "", False)

      Call Ins2Log("ricerca programmatore con parametri di default COM=" & glComPort, "", False)

      ' The saved port is tried first. Only when it fails are the ports of FTDI devices listed in
      ' the registry tried one by one.
      If (InitLettore(LCERROR) = 0) Then
         'vuol dire che la COMLETTERE NON Ha risposto...

         'Naturalmente anche se l'init ritorna 0 la com del lettore puo 
         ' essere ancora aperta e quindi devo chiuderla!
         'anche durante il find (se aperta...)
         'Procedo pertanto alla ricerca di TUTTI I FTDI BUS..available..

         CLOSECOMLETTORE()

         FTDIRegEntry = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\enum\FTDIBUS")

         If Not FTDIRegEntry Is Nothing Then
            For Each key In FTDIRegEntry.GetSubKeyNames

               PortNum = ""

               ' Each device's port name is stored under its 0000\Device Parameters key, e.g.
               ' "COM5", which becomes 5.
               PortNum = CType(Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\enum\FTDIBUS\" & key & "\0000\Device Parameters", "PortName", ""), String)


               PortNum = Replace(PortNum, "COM", "")
               If PortNum <> "" Then
                  'se valido lo metto in testa alle ricerche
                  glComPort = CInt(PortNum)

                  Call Ins2Log("ricerca programmatore con registro FTDI COM=" & glComPort, "", False)
                  LCStatus = InitLettore(LCERROR)
                  System.Windows.Forms.Application.DoEvents()
                  If (LCStatus = True) Then
                     'siamo arrivati al find!
                     FINDCOMOK = True
                     Exit For

                  Else
                     CLOSECOMLETTORE()
                     ' The abort flag is checked only between ports.
                     If glAbortFindCom Then
                        Exit Function
                     End If

                  End If


               End If


            Next

         End If


      Else
         'INIT RISPONDE OK.. 
         FINDCOMOK = True
      End If


      If FINDCOMOK Then
         'scrivo il parametro in registro.. per poi recuperarlo in runtime x le flash!
         RegKey = "HKEY_LOCAL_MACHINE\SOFTWARE\CALRAVIA\" & glRegRootEntry
         ' The port found is saved where MakeLettura reads it on the next start. Under On Error
         ' Resume Next, a failed write passes silently.
         Registry.SetValue(RegKey, "COM", CStr(glComPort))
         Call Ins2Log("Programmatore trovato in COM=" & glComPort, "", False)
      End If


      FINDCOM = FINDCOMOK

   End Function

   Private Function BuildCHK(ByVal BufferIn As String) As String
      Dim i As Integer
      Dim LenStr As Integer
      Dim SingleCHR As Integer
      Dim LCSUM As Integer
      Dim lsb As Integer
      Dim msb As Integer
      For i = 1 To Len(BufferIn)
         SingleCHR = Asc(Mid(BufferIn, i, 1))
         LCSUM = LCSUM + SingleCHR
      Next

      ' The checksum is the plain sum of every character from '$' onward, appended high byte
      ' first, then low byte. Example: the find frame for reader 0 sums 0x24+0x03+0x10 = 0x37,
      ' which gives 0x00 0x37.
      lsb = LCSUM And &HFF&

      msb = LCSUM \ 256

      BuildCHK = BufferIn & Chr(msb) & Chr(lsb)

   End Function


   Function GestFrame(ByVal BufferIn As String, _
                      ByVal CMDANS As Integer, _
                            ByRef Status As Integer, _
                            Optional ByVal NumBLock As Integer = 0) As Boolean
      Dim lcNumLettRis As Integer
      Dim lcCommandRis As Integer
      Dim lcNumBLock As Integer
      Dim lcStatus As Integer

      ' Callers pass only frames that WriteCOMM accepted, which are at least seven characters, so
      ' positions 2, 5 and 6 exist. The result is True only when the reply comes from the reader
      ' in lcNumLett and carries the expected command; otherwise it stays False.
      lcNumLettRis = Asc(Mid(BufferIn, 2, 1))
      lcCommandRis = Asc(Mid(BufferIn, 5, 1))
      lcStatus = Asc(Mid(BufferIn, 6, 1))

      'Code che mi tornano indietro sono:
      '03 (carta non presente), 15(carta non comunicante), 0E(carta non BT), 01 (carta trovata e letta)

      If lcNumLettRis = lcNumLett Then
         'stesso lettore!
         Select Case lcCommandRis
            Case &H90
               'Find lettore
               If lcCommandRis = CMDANS Then
                  Status = lcStatus
                  GestFrame = True
               End If

            Case &H91 'Leggi

               If lcCommandRis = CMDANS Then
                  Status = lcStatus

                  lcNumBLock = Asc(Mid(BufferIn, 7, 1))

                  ' For 0x91 the block count in byte 7 must also match the one requested.
                  If lcNumBLock = NumBLock Then
                     'vale 0 e quello che inviato...
                     GestFrame = True

                  End If
               End If

            ' Status is left unchanged for 0x92, 0x94 and 0x9F replies.
            Case &H92 'Scrivi

               If lcCommandRis = CMDANS Then
                  GestFrame = True
               End If


            Case &H93 'letto

               If lcCommandRis = CMDANS Then
                  Status = lcStatus
                  GestFrame = True
               End If


            Case &H94 'CRC 8..
               If lcCommandRis = CMDANS Then
                  GestFrame = True
               End If

            Case &H9F 'Attiva RF ON/OFF
               If lcCommandRis = CMDANS Then

                  If lcStatus = 1 Then
                     GestFrame = True
                  Else
                     GestFrame = False

                  End If
               End If

            Case &H95 'Cancella bloccchi RESTITUISCE IL TIPO DI CARTA
               If lcCommandRis = CMDANS Then
                  'RISPOSTA A UTROVA TESSERA!
                  Status = lcStatus
                  GestFrame = True

               End If

            Case &H96 'restituisce il SN della tessera trovata

               If lcCommandRis = CMDANS Then
                  'RISPOSTA A UTROVA TESSERA!
                  Status = lcStatus
                  GestFrame = True

               End If
         End Select

      End If

   End Function

   Private Function ReadBadgeMB(ByRef ERROUT As String) As Boolean

      '4. Read & Write blocks of the card
      Dim NumBlocks As Integer = 4
      Dim lcComm As String
      Dim lcResp As String
      Dim i As Integer
      Dim LCSTatus As Integer
      Dim InReadOK As Boolean
      Dim NumFLagReadOK As Integer
      Dim RowData As String
      Dim TimerStart As Double

      If lcNumLett >= 0 Then

         lblOpe.Text = Replace(My.Resources.WAITFORBADGE, "%1", lcNumLett)
         TimerStart = Microsoft.VisualBasic.DateAndTime.Timer

         ' A card is awaited for up to 15 seconds, and each pass re-sends the find command.
         Do While Microsoft.VisualBasic.DateAndTime.Timer < TimerStart + 15

            COMM1.DiscardInBuffer()

            lcComm = BuildFindLettore(lcNumLett)

            LCSTatus = WriteCOMM(lcComm, lcResp)

            If LCSTatus Then
               NumFLagReadOK = 0
               LCSTatus = GestFrame(lcResp, &H90, NumFLagReadOK)

               If LCSTatus Then
                  Call Ins2Log("Status:" & NumFLagReadOK, "RX", False)
                  ' Bit 0 of the find-reader status means a card is in the field.
                  If (NumFLagReadOK And 1) = 1 Then
                     Call Ins2Log("Badge trovato ", "", False)

                     ' Only the first slot of each group of four is tested, so a request for block
                     ' 5 is served by the group that starts at block 4.
                     For i = LBound(BufferBlockRead) To UBound(BufferBlockRead) Step NumBlocks
                        If BufferBlockRead(i) <> "" Then
                           Call Ins2Log("Leggo blocco " & i, "", False)
                           lblOpe.Text = Replace(My.Resources.READBLOCK, "%1", i)
                           Dim ti As Integer

                           ' Slots are cleared first, so a failed read leaves them empty rather
                           ' than holding old data.
                           For ti = i To i + NumBlocks - 1
                              BufferBlockRead(ti) = ""
                           Next

                           Dim lcReadTentativi As Integer
                           lcReadTentativi = 1
                           Do
                              InReadOK = False
                              lcResp = ""
                              lcComm = BuildReadBlockMB(lcNumLett, i, NumBlocks)
                              ' Each group gets up to three attempts, each waiting 2 s for the
                              ' reply, 100 ms apart.
                              LCSTatus = WriteCOMM(lcComm, lcResp, , 2)

                              If LCSTatus Then
                                 LCSTatus = GestFrame(lcResp, &H93, NumFLagReadOK, i)
                                 If LCSTatus And (NumFLagReadOK = 1) Then
                                    'letto..!
                                    RowData = GetRowDataMB(lcResp)
                                    Dim lcLen As Integer = 1
                                    For ti = i To i + NumBlocks - 1
                                       BufferBlockRead(ti) = Mid(RowData, lcLen, 16)
                                       lcLen = lcLen + 16
                                    Next
                                    InReadOK = True
                                    Exit Do
                                 End If

                              End If
                              Sleep(100)
                              lcReadTentativi = lcReadTentativi + 1
                           Loop Until lcReadTentativi > 3

                           ' One group failing all three attempts ends the whole read.
                           If Not InReadOK Then
                              ERROUT = My.Resources.ERRRETRY
                              Exit Do
                           End If
                        End If
                     Next


                     ' InReadOK is set only by a group read. With no slot requested, the loop
                     ' polls until the 15 s limit and the function returns False.
                     If InReadOK Then
                        lblOpe.Text = My.Resources.READOK
                        ReadBadgeMB = True
                        Exit Do
                     End If

                  Else
                     ERROUT = My.Resources.IMPOSSIBLECOMM

                  End If

               End If


            Else
               ERROUT = My.Resources.IMPOSSIBLECOMM

            End If

            If lcAbort Then
               Exit Do
            End If

            System.Windows.Forms.Application.DoEvents()

         Loop

      Else
         lblOpe.Text = My.Resources.NOREADERFOUND

      End If


      For i = LBound(BufferBlockRead) To UBound(BufferBlockRead)
         If BufferBlockRead(i) = "WAIT" Then
            BufferBlockRead(i) = ""
         End If
      Next

   End Function


   Function GetRowDataMB(ByVal Bufferin As String) As String

      Dim RowData As String
      Dim lcNumLettRis As Integer
      Dim lcCommandRis As Integer
      Dim Lenght2Get As Integer
      Dim Status As Integer

      RowData = ""
      lcNumLettRis = Asc(Mid(Bufferin, 2, 1))
      lcCommandRis = Asc(Mid(Bufferin, 5, 1))
      Status = Asc(Mid(Bufferin, 6, 1))

      'Code che mi tornano indietro sono:
      '03 (carta non presente), 15(carta non comunicante), 0E(carta non BT), 01 (carta trovata e letta)

      If lcNumLettRis = lcNumLett Then
         'stesso lettore!

         Select Case lcCommandRis
            Case &H93 'letto

               ' With VarBloccato riceve il numero di blocchi letti
               Lenght2Get = Asc(Mid(Bufferin, 7, 1))

               ' Data begins at position 8, after '$', the reader, the two length bytes, the
               ' command, the status and the block count. The last four characters are then
               ' dropped, so at least four must follow position 7.
               RowData = Mid(Bufferin, 8)
               RowData = Mid(RowData, 1, Len(RowData) - 4)
         End Select
      End If

      Return RowData

   End Function

   Private Function BuildFindLettore(ByVal NumLETTORE As Integer) As String

      Dim LCSTR As String
      LCSTR = Chr(bSTX)
      LCSTR = LCSTR & Chr(NumLETTORE)
      LCSTR = LCSTR & vbNullChar
      ' Length 3 covers the command 0x10 and the two zero bytes after it. The reader answers with
      ' 0x90, the same code with the high bit set, and InitLettore and ReadBadgeMB check for that.
      LCSTR = LCSTR & Chr(&H3)
      LCSTR = LCSTR & Chr(&H10)
      LCSTR = LCSTR & vbNullChar
      LCSTR = LCSTR & vbNullChar
      LCSTR = BuildCHK(LCSTR)
      LCSTR = LCSTR & Chr(bETX)

      BuildFindLettore = LCSTR

   End Function

#End Region


   Private Function FindBadge(ByRef ERROUT As String, _
                              ByRef ERRNUMBER As enErrorReadBadge) As Boolean

      Dim SNTAG As String
      Dim ReadOK As Integer
      Dim ActRead As Integer
      Dim LCCOLORE As Integer
      Dim LCTIPOBadge As Integer

      On Error GoTo CATCHERROR

      ' lcNumLett is -1 when no reader answered InitLettore.
      If lcNumLett < 0 Then
         'Qui entro solo se destroycomport e' vera..
         Err.Raise(enErrorReadBadge.errBadgeRead, , Replace(My.Resources.NOREADER, "%1", glComPort))
      End If


      Dim lcReadBadgeLOG As String

      ActRead = 0

      lcReadBadgeLOG = ""
      SNTAG = ""

      LCCOLORE = 0

      ERRNUMBER = 0

      myBadge.VALID = False
      lcAbort = False
      BufferBlockRead = Nothing
      BufferBlockWrite = Nothing

      ReDim BufferBlockRead(32) 'imposto leggendo il  livello 1
      ReDim BufferBlockWrite(32)

      '0 n° di serie
      '4 colore e anno
      '5 versione +  costruttore

      SNTAG = ""

      'Leggo il blocco n° 4 -> serve x colore e tipo di carta
      'Leggo dal blocco 4 a 5 livello 3  (35)
      BufferBlockRead(0) = "GO"
      ' Any non-empty value requests a read. With slots 0, 4 and 5 marked, blocks 0-7 are read in
      ' two groups of four.
      BufferBlockRead(4) = "GO"
      BufferBlockRead(5) = "GO"

      ReadOK = ReadBadgeMB(ERROUT)

      If ReadOK Then

         'Ottengo il tipo di carta
         FindBadge = True


         Dim BufCardKind As String
         Dim HexByte As String

         ' In block 4, characters 1-14 hold the signature, compared upper-case with nulls removed,
         ' and character 15 is the colour. Character 9 of block 5 is the card type.
         BufCardKind = UCase(Mid(BufferBlockRead(4), 1, 14))
         BufCardKind = Replace(BufCardKind, vbNullChar, "")

         LCCOLORE = Asc(Mid(BufferBlockRead(4), 15, 1))

         LCTIPOBadge = Asc(Mid(BufferBlockRead(5), 9, 1))

         ' The serial is the first four bytes of block 0 written as eight zero-padded hex digits:
         ' bytes 0x0A 0x1B 0x2C 0x3D give "0A1B2C3D".
         For ActRead = 1 To 4
            HexByte = Hex(Asc(Mid(BufferBlockRead(0), ActRead, 1)))
            If Len(HexByte) = 1 Then
               HexByte = "0" & HexByte
            End If
            SNTAG = SNTAG & HexByte
         Next


         For ActRead = 1 To 8
            HexByte = Hex(Asc(Mid(BufferBlockRead(5), ActRead, 1)))
            If Len(HexByte) = 1 Then
               HexByte = "0" & HexByte
            End If
            lcReadBadgeLOG = lcReadBadgeLOG & HexByte
         Next


         If UCase(glcSignatureCardBT) <> BufCardKind Then
            Err.Raise(10099, , My.Resources.NOBADGEBT)
            Exit Function
         End If

         ' Only type 3 is accepted. Any other type, listed here or not, is refused as not valid.
         Select Case LCTIPOBadge

            Case 0
               Err.Raise(10103, , My.Resources.BADGENOTVALID)
               Exit Function

            Case 1
               Err.Raise(10103, , My.Resources.BADGENOTVALID)
               Exit Function

            Case 7 'Tech-Name

               Err.Raise(10103, , My.Resources.BADGENOTVALID)
               Exit Function

            Case 2, 8, 9
               Err.Raise(10103, , My.Resources.BADGENOTVALID)
               Exit Function

            Case 4
               Err.Raise(10103, , My.Resources.BADGENOTVALID)
               Exit Function

            Case 6
               Err.Raise(10103, , My.Resources.BADGENOTVALID)
               Exit Function

            Case 5
               Err.Raise(10103, , My.Resources.BADGENOTVALID)
               Exit Function

            Case 3 'Utilizzatore
               myBadge.VALID = True
               myBadge.TIPOCARTA = LCTIPOBadge
               myBadge.SN = SNTAG
               myBadge.COLORE = LCCOLORE

            Case Else
               Err.Raise(10103, , My.Resources.BADGENOTVALID)

         End Select


      Else
         'quindi non ho trovato nulla...
         Err.Raise(enErrorReadBadge.errBadgeRead, , My.Resources.IMPOSSIBLEREAD)

      End If


      Exit Function
CATCHERROR:

      If lcAbort Then
         ERROUT = My.Resources.ABORT
      Else
         ' 10101 (errBadgeRead) means nothing was read. MakeLettura then reads again, and this
         ' pause spaces those repeats.
         If Err.Number = enErrorReadBadge.errBadgeRead Then
            ERROUT = Err.Description
            Sleep(300)

         Else
            ERROUT = Err.Description
         End If

      End If

      ERRNUMBER = Err.Number

      FindBadge = False

   End Function

   Private Function BuildReadBlockMB(ByVal NumLETTORE As Integer, _
                                     ByVal NumFirstBLock As Integer, _
                                     ByVal NumBlocks As Integer) As String

      Dim LCSTR As String
      'Preparo lo stream dei dati ad eccezione del CHK + ETX che vengono aggiunti nella routine BuildCHK
      LCSTR = Chr(bSTX)
      LCSTR = LCSTR & Chr(NumLETTORE)
      LCSTR = LCSTR & vbNullChar
      ' Length 5 covers the command 0x13 (answered by 0x93), the first block, the block count and
      ' the two option bytes. Example: reader 0, block 4, 4 blocks gives 24 00 00 05 13 04 04 00
      ' 04, then checksum 00 48, then CR.
      LCSTR = LCSTR & Chr(5)
      LCSTR = LCSTR & Chr(19)
      LCSTR = LCSTR & Chr(NumFirstBLock) 'Primo blocco
      LCSTR = LCSTR & Chr(NumBlocks) ' N Block


      'Qeste due variano in funzione del Type of Card
      LCSTR = LCSTR & vbNullChar 'Specify operation related to the Type A card ( vedi CM secondo byte.)
      ' The master byte is 0 for blocks 0-3 and 4 from block 4 up.
      If NumFirstBLock < 4 Then
         LCSTR = LCSTR & vbNullChar 'Master Byte
      Else
         LCSTR = LCSTR & Chr(4) 'Master Byte

      End If

      LCSTR = BuildCHK(LCSTR)

      LCSTR = LCSTR & Chr(bETX)

      BuildReadBlockMB = LCSTR

   End Function

   Function GetRowDataMB(ByVal BufferIn As String, ByVal NumBLock As Integer) As String

      Dim RowData As String
      Dim lcNumLettRis As Integer
      Dim lcCommandRis As Integer
      Dim Lenght2Get As Integer
      Dim Status As Integer

      RowData = ""

      lcNumLettRis = Asc(Mid(BufferIn, 2, 1))
      lcCommandRis = Asc(Mid(BufferIn, 5, 1))
      Status = Asc(Mid(BufferIn, 6, 1))

      'Code che mi tornano indietro sono:
      '03 (carta non presente), 15(carta non comunicante), 0E(carta non BT), 01 (carta trovata e letta)

      If lcNumLettRis = lcNumLett Then
         'stesso lettore!

         Select Case lcCommandRis
            Case &H93 'READ

               'With VarBloccato riceve il numero di blocchi letti
               Lenght2Get = Asc(Mid(BufferIn, 7, 1))

               ' This takes exactly 16 characters per block. For 4 blocks that is 64 characters,
               ' positions 8 to 71.
               RowData = Mid(BufferIn, 8, 16 * NumBLock)

         End Select
      End If

      Return RowData

   End Function

   Public Sub Ins2Log(ByVal StringaIn As String, ByVal Direction As String, ByVal DecodHEX As Boolean)
      Dim tmpStr As String
      Dim HEXSTR As String
      Dim i As Integer
      Dim t As Integer

      Dim myfilename As String
      Dim fs As IO.StreamWriter

      HEXSTR = ""

      On Error Resume Next
      ' One log file per day, appended to. On Error Resume Next keeps a logging failure from
      ' reaching the serial code.
      If My.MyApplication.glLogging Then


         myfilename = glPathLogs + "\" + Format(Now(), "ddMMyyyy") + ".log"

         fs = New IO.StreamWriter(myfilename, True)

         If DecodHEX Then
            tmpStr = (Now()) & vbTab & Direction

            For i = 1 To Len(StringaIn)
               t = Asc(Mid(StringaIn, i, 1))
               HEXSTR = HEXSTR & Hex(t) & "-"
            Next
            ' The prefix is padded to 50 columns. Hex bytes are not zero-padded, so CR is logged
            ' as "D-".
            tmpStr = tmpStr & Space(50 - Len(tmpStr)) & " -HEX- " & HEXSTR
         Else
            tmpStr = (Now()) & vbTab & Direction & "-" & StringaIn

         End If

         ' CR and LF are written as markers so each entry stays on one line.
         tmpStr = Replace(tmpStr, Chr(13), "<CR>")
         tmpStr = Replace(tmpStr, Chr(10), "<LF>")
         fs.WriteLine(tmpStr)
         fs.Close()
      End If

   End Sub

   Private Sub MakeLettura()

      Dim LCCOLOREField As Integer
      Dim SN As String

      Dim lcERROR As String
      Dim NumTessStanza As Integer
      Dim salvaDB As Boolean

      Dim key As String
      Dim VALSTR As String

      Dim ERRNUM As enErrorReadBadge

      salvaDB = False

      Dim UUID_MEMBER As Guid

      Dim dtTessStanza As DataTable

      lblOpe.Text = My.Resources.FINDREADR
      lblTipoBadge.Visible = False
      lblSN.Visible = False
      lblColore.Visible = False

      lblEsito.Text = ""
      lblERROR.Text = ""

      lblSN.Text = ""
      lblColore.Text = ""
      lblTipoBadge.Text = ""

      cmdAbort.Enabled = True
      lcAbort = False

      'leggo le info dell'ultima porta usata!

      key = "HKEY_LOCAL_MACHINE\SOFTWARE\CALRAVIA\" & glRegRootEntry

      VALSTR = CType(Registry.GetValue(key, "COM", ""), String)

      ' Port 1 is used when no port has been saved.
      If VALSTR = "" Then
         glComPort = 1

      Else
         glComPort = CInt(VALSTR)
      End If

      Application.DoEvents()

      If (Me.FINDCOM = 0) Then

         Call MsgBox(My.Resources.NOREADERFOUND, MsgBoxStyle.Critical, My.Resources.warning)
         'Esco e ritorno quando sono connesso al COMBOX - 09/01/06
         Call CLOSECOMLETTORE()
         Exit Sub

      End If

      ' A failure once a card is read, such as no member row in the main grid or a refused
      ' insert, goes to ReadFailed below, which shows it and closes the port.
      On Error GoTo ReadFailed

      Do

         ERRNUM = 0

         lblERROR.Text = ""
         cmdReTry.Enabled = False

         If (FindBadge(lcERROR, ERRNUM)) = 0 Then
            'chiudendo da abort il risultato è false impedendomi l'uscita..
            If lcAbort Then
               Exit Do
            End If


            ' errBadgeRead goes round again, so the dialog keeps waiting until a card is read or
            ' Abort is pressed. Any other error stops the loop and enables Retry.
            Select Case ERRNUM
               Case enErrorReadBadge.errBadgeRead
                  lblEsito.Text = lcERROR

               Case Else
                  cmdReTry.Enabled = True

                  lblERROR.Text = lcERROR
                  Exit Do
            End Select


         Else
            If Not lcNoInsert Then

               'N° di serie carta
               lblColore.Text = myBadge.COLORE
               lblSN.Text = myBadge.SN
               lblTipoBadge.Text = myBadge.TIPOCARTA

               SN = lblSN.Text

               LCCOLOREField = CInt(lblColore.Text)

               ' A row must be selected in the main grid; its first cell holds the member's Guid.
               UUID_MEMBER = frmMain.grdView.CurrentRow.Cells(0).Value

               NumTessStanza = frmMain.AnA_BADGETableAdapter.GetNumBadgeFromID_BADGE(SN)

               ' A serial already in the badge table is refused rather than registered twice.
               If NumTessStanza = 0 Then

                  'verifico quanto occorre a DB locale e remoto
                  dtTessStanza = frmMain.AnA_BADGETableAdapter.GetData

                  ' The badge row is inserted before the function and member rows, which take the
                  ' same serial.
                  frmMain.AnA_BADGE4INSERTTableAdapter.Insert(SN, "", LCCOLOREField, glcID_TIPO_BADGE)
                  frmMain.AsS_BADGE_FUNCTIONTableAdapter.Insert(SN, glcID_FUNCTION_BADGE)
                  frmMain.AsS_MEMBER_BADGETableAdapter.Insert(UUID_MEMBER, SN)

                  salvaDB = True
                  Exit Do
               Else
                  cmdReTry.Enabled = True
                  lblERROR.Text = My.Resources.BADGEPRESENTE
                  Exit Do
               End If


            Else
               'Se l'inserimento membro e' inibito la tessera viene validata
               'e completata e riportata nel campo SN
               SN = myBadge.SN

               NumTessStanza = frmMain.AnA_BADGETableAdapter.GetNumBadgeFromID_BADGE(SN)

               If NumTessStanza = 0 Then
                  cmdReTry.Enabled = True
                  lblERROR.Text = My.Resources.BADGENOTFOUND
                  Exit Do
               Else
                  ' In check mode the serial must already exist and frmMain.ValidateBadgeRead must
                  ' accept it. The serial is then returned in glSN_OUT.
                  If frmMain.ValidateBadgeRead(SN) Then
                     glSN_OUT = myBadge.SN
                     salvaDB = True
                  Else
                     cmdReTry.Enabled = True
                     lblERROR.Text = My.Resources.BADGENOTASS
                  End If
                  'ok
                  Exit Do

               End If


            End If

         End If

      Loop

      ' The port is closed on every path out of the loop. The form closes by itself only after a
      ' success.
      Call CLOSECOMLETTORE()
      If salvaDB Then Me.Close()
      Exit Sub

ReadFailed:
      cmdReTry.Enabled = True
      lblERROR.Text = Err.Description
      Call CLOSECOMLETTORE()

   End Sub

   Private Sub cmdAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbort.Click

      ' Both flags are polled by loops that call DoEvents, so this handler can run in the middle
      ' of a read. Those loops stop at their next check.
      cmdAbort.Enabled = False
      glAbortFindCom = True
      lcAbort = True
      System.Windows.Forms.Application.DoEvents()
      Me.Close()

   End Sub

   Private Sub frmReadBadge_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
      ' Reading starts once the form is shown, so its labels are on screen before the blocking
      ' loop begins.
      MakeLettura()
   End Sub

   Private Sub cmdReTry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReTry.Click
      ' Retry repeats the whole sequence, port search included.
      MakeLettura()
   End Sub
End Class
