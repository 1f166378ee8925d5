' Stand-in for the tik4net RouterOS API client library, written for this project, with only
' the members the program calls: the public types and the connection factory.

Namespace tik4net

    Public Enum TikConnectionType
        Api = 0
    End Enum

    Public Interface ITikConnection
        Inherits IDisposable
        Sub Open(host As String, port As Integer, user As String, password As String)
        Function CreateCommand(commandText As String, ParamArray parameters As ITikCommandParameter()) As ITikCommand
        Function CreateCommandAndParameters(commandText As String, ParamArray parameterNamesAndValues As String()) As ITikCommand
    End Interface

    Public Interface ITikCommand
        Sub ExecuteNonQuery()
        Function ExecuteScalar() As String
        Function ExecuteList() As IEnumerable(Of ITikReSentence)
        Function AddParameter(name As String, value As String) As ITikCommandParameter
    End Interface

    Public Interface ITikReSentence
        ''' <summary>The value of =fieldName=value in this !re sentence, or "" when it is absent.</summary>
        Function GetResponseField(fieldName As String) As String
    End Interface

    Public Interface ITikCommandParameter
        Property Name As String
        Property Value As String
    End Interface

    Public Module ConnectionFactory
        Public Function CreateConnection(type As TikConnectionType) As ITikConnection
            If type <> TikConnectionType.Api Then Throw New NotSupportedException("Only TikConnectionType.Api is supported.")
            Return New ApiConnection()
        End Function
    End Module

End Namespace
