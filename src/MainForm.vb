' Builds a form holding a tik4net connection plus resource-loaded character sets and a layout path
' prefix, and disposes its components before the base form.
Imports tik4net

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created as a field initializer, so the connection exists before InitializeComponent runs.
    ''' </summary>
    Private _tikConnection As ITikConnection = ConnectionFactory.CreateConnection(CType(ConnectionTypeProvider.GetValue(12976), TikConnectionType))
    Private _digits As String = ResourceStrings.GetString(14756)
    Private _upperLetters As String = ResourceStrings.GetString(14805)
    Private _lowerLetters As String = ResourceStrings.GetString(14824)
    Private _layoutPathPrefix As String = Application.StartupPath & ResourceStrings.GetString(14871)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If _components IsNot Nothing Then
                    _components.Dispose()
                End If
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if component disposal throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
