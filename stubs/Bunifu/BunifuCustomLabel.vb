' Stand-in for the Bunifu UI controls, written for this project with only the members the
' program uses.

Namespace Bunifu.Framework.UI

    ''' <summary>A plain Label; the program sets only standard Label properties on it.</summary>
    Public Class BunifuCustomLabel
        Inherits Label
    End Class

End Namespace
