''' <summary>
''' Current global values: the instrument the program controls, and the panel addresses built
''' from it ("SN" for the instrument, "SN\\CHn" for a channel).
''' </summary>
Module CGV
    Public selectedSN As String

    Public Function GetCurrentEmulator() As String
        Return selectedSN
    End Function

    Public Function GetCurrentCh(index As Integer) As String
        Return selectedSN & "\\CH" & index
    End Function

    ''' <summary>The common virtual channel of the correlated channels, Channel(2).</summary>
    Public Function GetCurrentChCor() As String
        Return GetCurrentCh(2)
    End Function
End Module
