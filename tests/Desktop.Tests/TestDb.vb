<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Connects as the program's login does, with the saved settings, which point at this machine's
''' database.
''' </summary>
Public Module TestDb
    Public Sub Connect()
        With Global.My.MySettings.Default
            CPUFramework.SQLUtility.Connect(.dbserverlive, .dbdatabaselive, .dbusernamelive, .dbpasswordlive)
        End With
    End Sub

    ''' <summary>
    ''' A name no earlier run has used, so a test finds exactly the records it made.
    ''' </summary>
    Public Function UniqueName(ByVal Prefix As String) As String
        Return Prefix & " " & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function
End Module
