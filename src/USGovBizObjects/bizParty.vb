Imports CPUFramework

Namespace USGovBizObjects
Public Class bizParty
    Inherits bizObject

    Public Enum FieldEnum
        PartyId
        PartyName
    End Enum

    ''' <summary>
    ''' The Party table, with key PartyId; GetList sorts the parties by PartyName.
    ''' </summary>
    Public Sub New()
        MyBase.New("Party", "PartyName")
    End Sub
End Class
End Namespace
