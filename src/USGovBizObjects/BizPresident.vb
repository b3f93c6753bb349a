Imports CPUFramework
Imports MySqlConnector

Namespace USGovBizObjects
''' <summary>
''' Ties bizObject to the President table: PrimaryKeyName gives "PresidentId", lists sort by Number,
''' and the properties read the one loaded row as text.
''' </summary>
Public Class BizPresident
    Inherits bizObject

    ''' <summary>
    ''' Each member's text is a column name, because FieldName returns ToString, so a renamed member
    ''' no longer finds its column in bindings or in GetValue.
    ''' </summary>
    Public Enum FieldEnum
        PresidentId
        PartyId
        Number
        FirstName
        LastName
        YearBorn
        YearDied
        TermStart
        TermEnd
    End Enum

    Public Sub New()
        MyBase.New("President", "Number")
    End Sub

    Public ReadOnly Property FirstName As String
        Get
            Return GetValue(FieldEnum.FirstName)
        End Get
    End Property

    Public ReadOnly Property LastName As String
        Get
            Return GetValue(FieldEnum.LastName)
        End Get
    End Property

    ''' <summary>
    ''' Read as text like the others: a NULL term end gives "", since the text of DBNull is empty.
    ''' </summary>
    Public ReadOnly Property TermEnd As String
        Get
            Return GetValue(FieldEnum.TermEnd)
        End Get
    End Property

    ''' <summary>
    ''' The loaded record's value, or "" where no record is loaded.
    ''' </summary>
    Private Function GetValue(ByVal Field As FieldEnum) As String
        ' PrimaryTableObj is Nothing until Load or CreateNew runs, and a Load of an id with no
        ' record leaves zero rows.
        If PrimaryTableObj Is Nothing OrElse PrimaryTableObj.Rows.Count = 0 Then
            Return ""
        End If
        Return PrimaryTableObj.Rows(0)(FieldName(Field)).ToString()
    End Function

    ''' <summary>
    ''' The presidents that match every given value; 0 or "" leaves a field out, and names match
    ''' as contained text.
    ''' </summary>
    Public Function Search(ByVal PartyId As Long, ByVal Num As Integer, ByVal FirstName As String, ByVal LastName As String,
                           ByVal YearBorn As Integer, ByVal YearDied As Integer, ByVal TermStart As Integer, ByVal TermEnd As Integer) As DataTable
        ' A number filter is off when its parameter is 0, through "@X = 0 OR". Names use LIKE
        ' '%text%', so "" matches any non-NULL name and "nn" matches "Ann". For example, PartyId
        ' 0, Number 90 and every other value 0 or "" gives each president numbered 90.
        Return GetDataTable("SELECT * FROM President WHERE (@PartyId = 0 OR PartyId = @PartyId) AND (@Number = 0 OR Number = @Number)" &
                            " AND FirstName LIKE CONCAT('%', @FirstName, '%') AND LastName LIKE CONCAT('%', @LastName, '%')" &
                            " AND (@YearBorn = 0 OR YearBorn = @YearBorn) AND (@YearDied = 0 OR YearDied = @YearDied)" &
                            " AND (@TermStart = 0 OR TermStart = @TermStart) AND (@TermEnd = 0 OR TermEnd = @TermEnd) ORDER BY Number",
                            New MySqlParameter("@PartyId", PartyId), New MySqlParameter("@Number", Num),
                            New MySqlParameter("@FirstName", FirstName), New MySqlParameter("@LastName", LastName),
                            New MySqlParameter("@YearBorn", YearBorn), New MySqlParameter("@YearDied", YearDied),
                            New MySqlParameter("@TermStart", TermStart), New MySqlParameter("@TermEnd", TermEnd))
    End Function

    ''' <summary>
    ''' The presidents with the text in any of their fields.
    ''' </summary>
    Public Function Search(ByVal Criteria As String) As DataTable
        ' Joins the fields with a tab through CONCAT_WS, which skips NULLs, and looks for the text
        ' anywhere in that string. For example, "1941" finds a president by TermStart. PartyId is
        ' not searched.
        Return GetDataTable("SELECT * FROM President WHERE CONCAT_WS(CHAR(9), Number, FirstName, LastName, YearBorn, YearDied, TermStart, TermEnd)" &
                            " LIKE CONCAT('%', @Criteria, '%') ORDER BY Number", New MySqlParameter("@Criteria", Criteria))
    End Function
End Class
End Namespace
