' Stand-in for the tik4net RouterOS API client library, written for this project, with only
' the members the program calls: the RouterOS API wire protocol (words, sentences, login).

Namespace tik4net

    Friend Class TikCommandParameter
        Implements ITikCommandParameter

        Public Sub New(name As String, value As String)
            Me.Name = name
            Me.Value = value
        End Sub

        ' A name given as "=name=" is the same name as "name".
        Public Property Name As String Implements ITikCommandParameter.Name
        Public Property Value As String Implements ITikCommandParameter.Value
    End Class

    Friend Class ApiReSentence
        Implements ITikReSentence

        Private ReadOnly _fields As New Dictionary(Of String, String)

        Public Sub New(words As IEnumerable(Of String))
            For Each word In words
                Dim field = ApiConnection.SplitField(word)
                If field IsNot Nothing AndAlso Not _fields.ContainsKey(field.Name) Then _fields.Add(field.Name, field.Value)
            Next
        End Sub

        ''' <summary>
        ''' A field missing from the sentence gives "" in this stub, whereas tik4net's
        ''' GetResponseField throws for a field the sentence does not have.
        ''' </summary>
        Public Function GetResponseField(fieldName As String) As String Implements ITikReSentence.GetResponseField
            Dim value As String = Nothing
            Return If(_fields.TryGetValue(fieldName, value), value, "")
        End Function
    End Class

    Friend Class ApiCommand
        Implements ITikCommand

        Private ReadOnly _connection As ApiConnection
        Private ReadOnly _commandText As String
        Private ReadOnly _parameters As New List(Of ITikCommandParameter)

        Public Sub New(connection As ApiConnection, commandText As String, parameters As IEnumerable(Of ITikCommandParameter))
            _connection = connection
            _commandText = commandText
            _parameters.AddRange(parameters)
        End Sub

        Public Function AddParameter(name As String, value As String) As ITikCommandParameter Implements ITikCommand.AddParameter
            Dim parameter As New TikCommandParameter(name.Trim("="c), If(value, ""))
            _parameters.Add(parameter)
            Return parameter
        End Function

        Public Sub ExecuteNonQuery() Implements ITikCommand.ExecuteNonQuery
            Execute(Nothing)
        End Sub

        Public Function ExecuteScalar() As String Implements ITikCommand.ExecuteScalar
            Dim ret As String = Nothing
            Dim rows = Execute(ret)
            If ret IsNot Nothing Then Return ret
            For Each word In If(rows.FirstOrDefault(), New List(Of String))
                Dim field = ApiConnection.SplitField(word)
                If field IsNot Nothing Then Return field.Value
            Next
            Return ""
        End Function

        Public Function ExecuteList() As IEnumerable(Of ITikReSentence) Implements ITikCommand.ExecuteList
            Return Execute(Nothing).Select(Function(words) CType(New ApiReSentence(words), ITikReSentence)).ToList()
        End Function

        ' Sends the command and reads replies up to !done; returns the words of each !re sentence.
        Private Function Execute(ByRef ret As String) As List(Of List(Of String))
            If _commandText = "" Then Throw New InvalidOperationException("The command text is empty.")
            Dim prefix = If(_commandText.EndsWith("/print", StringComparison.Ordinal), "?", "=")
            Dim words As New List(Of String) From {_commandText}
            words.AddRange(_parameters.Select(Function(p) prefix & p.Name.Trim("="c) & "=" & p.Value))
            Return _connection.Talk(words, ret)
        End Function
    End Class

    Friend Class ApiConnection
        Implements ITikConnection

        Private Const TimeoutMilliseconds As Integer = 10000
        Private _client As TcpClient
        Private _stream As NetworkStream

        Public Sub Open(host As String, port As Integer, user As String, password As String) Implements ITikConnection.Open
            Close()
            _client = New TcpClient() With {.ReceiveTimeout = TimeoutMilliseconds, .SendTimeout = TimeoutMilliseconds}
            Try
                Dim pending = _client.BeginConnect(host, port, Nothing, Nothing)
                If Not pending.AsyncWaitHandle.WaitOne(TimeoutMilliseconds) Then Throw New TimeoutException("Connecting to " & host & ":" & port & " timed out.")
                _client.EndConnect(pending)
                _stream = _client.GetStream()
                Talk(New List(Of String) From {"/login", "=name=" & user, "=password=" & password}, Nothing)
            Catch
                Close()
                Throw
            End Try
        End Sub

        Public Function CreateCommand(commandText As String, ParamArray parameters As ITikCommandParameter()) As ITikCommand Implements ITikConnection.CreateCommand
            Return New ApiCommand(Me, commandText, If(parameters, {}))
        End Function

        Public Function CreateCommandAndParameters(commandText As String, ParamArray parameterNamesAndValues As String()) As ITikCommand Implements ITikConnection.CreateCommandAndParameters
            Dim command As New ApiCommand(Me, commandText, {})
            Dim items = If(parameterNamesAndValues, {})
            For i = 0 To items.Length - 1 Step 2
                command.AddParameter(items(i), If(i + 1 < items.Length, items(i + 1), ""))
            Next
            Return command
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Private Sub Close()
            _stream?.Dispose()
            _client?.Close()
            _stream = Nothing
            _client = Nothing
        End Sub

        ' Splits "=key=value" at the second '=' (the value may contain '='); Nothing for other words.
        Friend Shared Function SplitField(word As String) As TikCommandParameter
            If Not word.StartsWith("=", StringComparison.Ordinal) Then Return Nothing
            Dim split = word.IndexOf("="c, 1)
            If split < 0 Then Return New TikCommandParameter(word.Substring(1), "")
            Return New TikCommandParameter(word.Substring(1, split - 1), word.Substring(split + 1))
        End Function

        ' Sends one sentence and reads replies until !done. Sets ret from =ret= of !done;
        ' throws with the router's message on !trap (after its !done) or !fatal.
        Friend Function Talk(words As List(Of String), ByRef ret As String) As List(Of List(Of String))
            If _stream Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Dim buffer As New MemoryStream()
            For Each word In words
                WriteWord(buffer, word)
            Next
            buffer.WriteByte(0)
            _stream.Write(buffer.ToArray(), 0, CInt(buffer.Length))

            Dim rows As New List(Of List(Of String))
            Dim trapMessage As String = Nothing
            Do
                Dim sentence = ReadSentence()
                If sentence.Count = 0 Then Continue Do
                Dim fields = sentence.Skip(1).ToList()
                Select Case sentence(0)
                    Case "!re"
                        rows.Add(fields)
                    Case "!trap"
                        If trapMessage Is Nothing Then trapMessage = New ApiReSentence(fields).GetResponseField("message")
                    Case "!fatal"
                        Dim message = If(fields.FirstOrDefault(), "")
                        If message.StartsWith("=message=", StringComparison.Ordinal) Then message = message.Substring(9)
                        Close()
                        Throw New InvalidOperationException(message)
                    Case "!done"
                        If trapMessage IsNot Nothing Then Throw New InvalidOperationException(trapMessage)
                        Dim doneRet = New ApiReSentence(fields)
                        If fields.Any(Function(w) w.StartsWith("=ret=", StringComparison.Ordinal)) Then ret = doneRet.GetResponseField("ret")
                        Return rows
                End Select
            Loop
        End Function

        Private Shared Sub WriteWord(output As Stream, word As String)
            Dim bytes = Encoding.UTF8.GetBytes(word)
            Dim length As Long = bytes.Length
            Dim prefix As Long, size As Integer
            If length < &H80 Then
                prefix = length : size = 1
            ElseIf length < &H4000 Then
                prefix = length Or &H8000L : size = 2
            ElseIf length < &H200000 Then
                prefix = length Or &HC00000L : size = 3
            ElseIf length < &H10000000 Then
                prefix = length Or &HE0000000L : size = 4
            Else
                output.WriteByte(&HF0)
                prefix = length : size = 4
            End If
            For shift = (size - 1) * 8 To 0 Step -8
                output.WriteByte(CByte((prefix >> shift) And &HFF))
            Next
            output.Write(bytes, 0, bytes.Length)
        End Sub

        Private Function ReadSentence() As List(Of String)
            Dim words As New List(Of String)
            Do
                Dim word = ReadWord()
                If word.Length = 0 Then Return words
                words.Add(word)
            Loop
        End Function

        Private Function ReadWord() As String
            Dim first As Integer = ReadBytes(1)(0)
            Dim length As Long, extra As Integer
            If first < &H80 Then
                length = first : extra = 0
            ElseIf first < &HC0 Then
                length = first And &H3F : extra = 1
            ElseIf first < &HE0 Then
                length = first And &H1F : extra = 2
            ElseIf first < &HF0 Then
                length = first And &HF : extra = 3
            ElseIf first = &HF0 Then
                length = 0 : extra = 4
            Else
                Throw New InvalidDataException("Invalid word length prefix from the router.")
            End If
            For Each b In ReadBytes(extra)
                length = (length << 8) Or b
            Next
            Return Encoding.UTF8.GetString(ReadBytes(CInt(length)))
        End Function

        Private Function ReadBytes(count As Integer) As Byte()
            Dim data(count - 1) As Byte
            Dim offset = 0
            While offset < count
                Dim read As Integer
                Try
                    read = _stream.Read(data, offset, count - offset)
                Catch
                    Close() ' a timed-out or broken stream can't be resynchronised
                    Throw
                End Try
                If read = 0 Then
                    Close()
                    Throw New IOException("The router closed the connection.")
                End If
                offset += read
            End While
            Return data
        End Function
    End Class

End Namespace
