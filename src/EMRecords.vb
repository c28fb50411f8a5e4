''' <summary>
''' Holds one record's values as public fields and flattens them into a single comma-separated line
''' through ToReturnCSV.
''' </summary>
Public Class EMRecords
    Public ID As Int32
    Public TestID As Int32
    Public Source As String
    Public IP As String
    Public PanelID As Int32
    Public DaliLoop As String
    Public Code As String
    Public Description As String
    Public Location As String
    Public Status As String
    Public StatusTime As String
    Public DeviceType As String
    Public TestDate As String
    Public Result As String
    Public Level As Int32
    Public SiteCode As Int32
    Public DB As String

    ''' <summary>
    ''' Columns follow the field declaration order, ID first and DB last, and values are joined as
    ''' they stand without quoting, so a comma inside any text field adds a column.
    ''' </summary>
    Public Function ToReturnCSV() As String
        Return String.Join(",", ID, TestID, Source, IP, PanelID, DaliLoop, Code, Description, Location, Status,
                           StatusTime, DeviceType, TestDate, Result, Level, SiteCode, DB)
    End Function
End Class
