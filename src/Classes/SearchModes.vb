Namespace Classes

    ''' <summary>
    ''' How the search criteria are joined: Combine ands every ticked criterion into one query.
    ''' </summary>
    Public Enum SearchMode
        Combine
    End Enum

    ''' <summary>
    ''' How the meter firmware is checked: ChkVersion compares the meter's version with the server's.
    ''' </summary>
    Public Enum FirmwareChkModedatabase
        ChkVersion
    End Enum

End Namespace
