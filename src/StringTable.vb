''' <summary>
''' Stand-in for the program's hidden string table, which the first commit does not hold.
''' Lookup returns the id itself in decimal digits, so every key, file name and caption built on it
''' is that number. The built-in language's flag (421077111) is a blank placeholder image in Base64.
''' </summary>
Friend NotInheritable Class StringTable

    Private Const BlankFlag As String = "iVBORw0KGgoAAAANSUhEUgAAABAAAAALCAYAAAB24g05AAAAD0lEQVR4nGNgGAWjYFgAAALLAAEMdG2MAAAAAElFTkSuQmCC"

    Friend Shared Function Lookup(ByVal id As Integer) As String
        If id = 421077111 Then Return BlankFlag
        Return id.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

End Class
