' A Windows form that lets the user view or delete presidents and parties, and view states, by the
' id typed in a text box. Each button handler turns its text box into a number and passes it to a
' helper. The helper builds a new business object from USGovBizObjects and shows the returned
' table in the grid through BindGrid. Login runs once when the form loads.
Imports CPUFramework
Imports USGovBizObjects

Namespace USGov
Public Class frmData
    ''' <summary>
    ''' Party and state loads store their fetched table here before binding it.
    ''' </summary>
    Dim objTable As New DataTable

    Private Sub frmData_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        mdGeneric.Login()

    End Sub

    'LOAD PRESIDENT
    Private Sub btnPresidents_Click(sender As Object, e As EventArgs) Handles btnPresidents.Click
        ' A blank or non-numeric id leaves prId at 0, and 0 is still passed to the load.
        Dim prId As Long
        If IsNumeric(txtPresidentId.Text) Then
            prId = CLng(txtPresidentId.Text)
        End If
        LoadsPresidents(prId)
    End Sub

    'DELETE PRESIDENTS
    Private Sub btnDeletePresident_Click(sender As Object, e As EventArgs) Handles btnDeletePresident.Click
        Dim param As Long = 0
        If IsNumeric(txtPresidentId.Text) Then
            param = CLng(txtPresidentId.Text)
        End If
        DeletePresidents(param)
    End Sub

    'LOAD PARTIES
    Private Sub btnParty_Click(sender As Object, e As EventArgs) Handles btnParty.Click
        Dim param As Long = 0
        If IsNumeric(txtPartyId.Text) Then
            param = CLng(txtPartyId.Text)
        End If
        LoadsParties(param)
    End Sub

    'DELETE PARTY
    Private Sub BtnDeleteParty_Click(sender As Object, e As EventArgs) Handles btnDeleteParty.Click
        Dim param As Long = 0
        If IsNumeric(txtPartyId.Text) Then
            param = CLng(txtPartyId.Text)
        End If
        DeleteParty(param)
    End Sub
    'LOAD STATES
    Private Sub btnGetStates_Click(sender As Object, e As EventArgs) Handles btnGetStates.Click
        ' An Integer id is widened to Long when it is passed to LoadsStates.
        Dim id As Integer
        If IsNumeric(txtStatesId.Text) Then
            id = CInt(txtStatesId.Text)
        End If
        LoadsStates(id)
    End Sub

#Region "Methods"

    'LOAD PRESIDENT
    Private Sub LoadsPresidents(ByVal PresidentId As Long)
        Dim biz As New BizPresident
        Dim objTable = biz.Load(PresidentId)
        BindGrid(objTable)
        ' The title is set after Load because it reads name and term values from the same biz
        ' object.
        SetFormTextToPresidentDesc(biz)
    End Sub

    'PUTS NAMES IN TITLE BAR
    Private Sub SetFormTextToPresidentDesc(ByVal biz As BizPresident)
        Me.Text = biz.FirstName & " " & biz.LastName & " " & biz.TermEnd
    End Sub

    'DELETE PRESIDENT
    Private Sub DeletePresidents(ByVal PresidentId As Long)
        Dim biz As New BizPresident
        ' Load runs on this object before Delete, so Delete acts on the record just loaded.
        biz.Load(PresidentId)
        biz.Delete()
    End Sub

    'LOAD PARTIES
    Private Sub LoadsParties(ByVal PartyId As Long)
        Dim biz As New bizParty
        objTable = biz.Load(PartyId)
        BindGrid(objTable)
    End Sub

    'DELETE PARTY
    Private Sub DeleteParty(ByVal PartyId As Long)
        Dim biz As New bizParty
        biz.Load(PartyId)
        biz.Delete()
    End Sub

    'LOAD STATES
    Private Sub LoadsStates(ByVal StatesId As Long)
        Dim biz As New BizStates
        ' With 0, from blank or non-numeric text, GetList(False) fetches the whole list. With 5,
        ' only that id is loaded.
        If StatesId > 0 Then
            objTable = biz.Load(StatesId)
        Else
            objTable = biz.GetList(False)
        End If
        BindGrid(objTable)

    End Sub

    Private Sub BindGrid(ByVal Tableobj As DataTable)
        'Bind to Grid
        gList.DataSource = Tableobj
        ' Grid formatting runs after the data source is set, so each rebinding is formatted again.
        mdWindowsUtility.FormatReadonlyGrid(gList)

    End Sub
#End Region

End Class
End Namespace
