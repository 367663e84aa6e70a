' Stand-in for the badge reader device that frmReadBadge talks to over a serial line: a reader at
' address 0 answering the find (0x10 -> 0x90) and read-block (0x13 -> 0x93) frames, serving the
' card described in a text file, re-read at every frame so a card can be put or taken away.
' Usage: mono BadgeReader.exe DEVICE CARDFILE   (DEVICE: the reader's end of a pty pair)
' CARDFILE, one line: SERIAL COLOUR TYPE [SIGNATURE], e.g. "0A1B2C3D 5 3 CALRAVIACA": SERIAL in hex
' (block 0), SIGNATURE (block 4, bytes 1-14) and COLOUR (block 4, byte 15), TYPE (block 5, byte 9).
' A missing or empty file means no card in the field.
' Frame: '$', address, length (high, low) of what follows up to the checksum, command, data,
' checksum (high, low: plain sum of every byte from '$'), CR; as frmReadBadge builds them.
Imports System.IO

Module Reader

   Sub Main(ByVal args As String())
      ' Two streams: Mono's FileStream would send a read buffer back out with the next write.
      Dim Port As New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
      Dim Out As New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
      Dim Buf(255) As Byte
      Dim RX As New List(Of Byte)
      Dim N, Length As Integer
      Dim Frame As Byte()

      Do
         N = Port.Read(Buf, 0, Buf.Length)
         If N <= 0 Then Exit Do
         For i = 0 To N - 1
            RX.Add(Buf(i))
         Next
         Do
            ' Bytes before a '$' are noise; a frame needs its four head bytes to know its length.
            While RX.Count > 0 AndAlso RX(0) <> &H24
               RX.RemoveAt(0)
            End While
            If RX.Count < 4 Then Exit Do
            Length = RX(2) * 256 + RX(3)
            If RX.Count < Length + 7 Then Exit Do
            Frame = RX.GetRange(0, Length + 7).ToArray
            If Frame(Length + 6) <> &HD Or Not Frame.Take(Length + 6).SequenceEqual(AddCHK(Frame.Take(Length + 4).ToList)) Then
               ' Not a whole frame: look for the next '$'.
               RX.RemoveAt(0)
            Else
               RX.RemoveRange(0, Length + 7)
               Log("RX", Frame)
               Answer(Out, Frame, args(1))
            End If
         Loop
      Loop
   End Sub

   ' The card image (64 blocks of 16 bytes), or Nothing when no card is in the field.
   Private Function ReadCard(ByVal CardFile As String) As Byte()
      Dim Fields As String()
      Dim Card(64 * 16 - 1) As Byte

      If Not File.Exists(CardFile) Then Return Nothing
      Fields = File.ReadAllText(CardFile).Split(New Char() {" "c, vbTab, vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
      If Fields.Length < 3 Then Return Nothing
      For i = 0 To Len(Fields(0)) \ 2 - 1
         Card(i) = CByte("&H" & Mid(Fields(0), i * 2 + 1, 2))
      Next
      If Fields.Length > 3 Then
         For i = 0 To Math.Min(Len(Fields(3)), 14) - 1
            Card(4 * 16 + i) = Asc(Fields(3)(i))
         Next
      End If
      Card(4 * 16 + 14) = CByte(Fields(1))
      Card(5 * 16 + 8) = CByte(Fields(2))
      Return Card
   End Function

   Private Sub Answer(ByVal Port As FileStream, ByVal Frame As Byte(), ByVal CardFile As String)
      Dim Card As Byte() = ReadCard(CardFile)
      Dim Reply As New List(Of Byte)
      Dim First, Count As Integer

      ' This reader has address 0: frames for other addresses are not its own.
      If Frame(1) <> 0 Then Exit Sub
      Select Case Frame(4)
         Case &H10
            ' Status bit 0: a card is in the field.
            Reply.AddRange(New Byte() {&H90, If(Card Is Nothing, 0, 1), 0})
         Case &H13
            First = Frame(5)
            Count = Frame(6)
            If Card Is Nothing OrElse (First + Count) * 16 > Card.Length Then
               ' Status 3: no card (or no such blocks).
               Reply.AddRange(New Byte() {&H93, 3, 0})
            Else
               ' Status 1 (read), the block count, 16 bytes a block and one byte after them, which
               ' frmReadBadge's GetRowDataMB drops with the checksum and CR.
               Reply.AddRange(New Byte() {&H93, 1, Count})
               Reply.AddRange(Card.Skip(First * 16).Take(Count * 16))
            End If
            Reply.Add(0)
         Case Else
            Exit Sub
      End Select
      Reply.InsertRange(0, New Byte() {&H24, 0, Reply.Count \ 256, Reply.Count And &HFF})
      Frame = AddCHK(Reply).Concat(New Byte() {&HD}).ToArray
      Log("TX", Frame)
      Port.Write(Frame, 0, Frame.Length)
      Port.Flush()
   End Sub

   Private Function AddCHK(ByVal Bytes As List(Of Byte)) As List(Of Byte)
      Dim Sum As Integer = Bytes.Sum(Function(b) CInt(b))
      Return Bytes.Concat(New Byte() {(Sum \ 256) And &HFF, Sum And &HFF}).ToList
   End Function

   Private Sub Log(ByVal Direction As String, ByVal Frame As Byte())
      Console.WriteLine(Now.ToString("HH:mm:ss.fff") & " " & Direction & " " & BitConverter.ToString(Frame))
   End Sub

End Module
