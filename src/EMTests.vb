''' <summary>
''' Holds one test's values, and CleanReservedCharacters rewrites Name and Notes in place by passing
''' each through StripReservedCharacters.
''' </summary>
Public Class EMTests
    Public ID As Int32
    Public TemplateID As Int32
    Public TestDate As Date
    Public DateString As String
    Public Name As String
    Public Notes As String
    Public RunOptions As Int32

    ''' <summary>
    ''' Both Name and Notes must be set before this runs, since looping over a Nothing string
    ''' throws.
    ''' </summary>
    Public Sub CleanReservedCharacters()
        Name = StripReservedCharacters(Name)
        Notes = StripReservedCharacters(Notes)
    End Sub

    Function StripReservedCharacters(ByVal sText As String) As String
        Dim sReturn As String = String.Empty
        For Each c As Char In sText
            ' Matching cases have empty bodies, so >, <, ', double quote, & and % are dropped, and
            ' "a<b&c" becomes "abc".
            Select Case c
                Case ">"
                Case "<"
                Case "'"
                Case ControlChars.Quote
                Case "&"
                Case "%"
                Case Else
                    sReturn &= c
            End Select
        Next
        Return sReturn
    End Function

End Class
