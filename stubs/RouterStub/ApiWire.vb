' Stand-in for the router (a device that can't be had here), not a real router.
' RouterOS API framing: a word is a length prefix then UTF-8 bytes; a sentence ends with an empty word.

Public Class ApiWire

    Private ReadOnly _stream As Stream

    Public Sub New(stream As Stream)
        _stream = stream
    End Sub

    ' Returns the words of the next sentence, or Nothing when the peer has closed the connection.
    Public Function ReadSentence() As List(Of String)
        Dim words As New List(Of String)
        Do
            Dim first = _stream.ReadByte()
            If first < 0 Then Return Nothing
            Dim length = ReadLength(first)
            If length = 0 Then Return words
            words.Add(Encoding.UTF8.GetString(ReadExactly(length)))
        Loop
    End Function

    Public Sub WriteSentence(words As IEnumerable(Of String))
        Dim buffer As New MemoryStream()
        For Each word In words
            Dim bytes = Encoding.UTF8.GetBytes(word)
            Dim prefix = EncodeLength(bytes.Length)
            buffer.Write(prefix, 0, prefix.Length)
            buffer.Write(bytes, 0, bytes.Length)
        Next
        buffer.WriteByte(0)
        _stream.Write(buffer.ToArray(), 0, CInt(buffer.Length))
        _stream.Flush()
    End Sub

    Public Shared Function EncodeLength(length As Integer) As Byte()
        Dim n = CLng(length)
        If n < &H80 Then Return {CByte(n)}
        If n < &H4000 Then Return BigEndian(n Or &H8000L, 2)
        If n < &H200000 Then Return BigEndian(n Or &HC00000L, 3)
        If n < &H10000000 Then Return BigEndian(n Or &HE0000000L, 4)
        Return New Byte() {&HF0}.Concat(BigEndian(n, 4)).ToArray()
    End Function

    Private Shared Function BigEndian(value As Long, count As Integer) As Byte()
        Dim bytes(count - 1) As Byte
        For i = 0 To count - 1
            bytes(i) = CByte((value >> (8 * (count - 1 - i))) And &HFF)
        Next
        Return bytes
    End Function

    Private Function ReadLength(first As Integer) As Integer
        If (first And &H80) = 0 Then Return first
        If (first And &HC0) = &H80 Then Return ((first And &H3F) << 8) Or NextValue(1)
        If (first And &HE0) = &HC0 Then Return ((first And &H1F) << 16) Or NextValue(2)
        If (first And &HF0) = &HE0 Then Return ((first And &HF) << 24) Or NextValue(3)
        If first = &HF0 Then Return NextValue(4)
        Throw New IOException("bad length prefix byte " & first)
    End Function

    Private Function NextValue(count As Integer) As Integer
        Dim value = 0
        For Each b In ReadExactly(count)
            value = (value << 8) Or b
        Next
        Return value
    End Function

    Private Function ReadExactly(count As Integer) As Byte()
        Dim bytes(count - 1) As Byte
        Dim offset = 0
        While offset < count
            Dim got = _stream.Read(bytes, offset, count - offset)
            If got <= 0 Then Throw New EndOfStreamException()
            offset += got
        End While
        Return bytes
    End Function

End Class
