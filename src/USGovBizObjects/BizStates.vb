Imports CPUFramework

Namespace USGovBizObjects
Public Class BizStates
    Inherits bizObject

    Public Enum FieldEnum
        StatesId
        States_Name
        States_Code
        Pop_Value
        Repub_votes
        Democrat_Votes
    End Enum

    ''' <summary>
    ''' The States table, with key StatesId and lists sorted by States_Name; the enum members are
    ''' its column names.
    ''' </summary>
    Public Sub New()
        MyBase.New("States", "States_Name")
    End Sub
End Class
End Namespace
