' Stands in for the Cylavio web service: the operations of the Properties job area on its secure
' endpoint /CylavioS.asmx (a property's lock codes).

Partial Public Class CylavioSService

    Private Shared ReadOnly LockCodeColumns() As String = {"LBC", "BLBC", "CLBC", "MLBC", "PLBC", "AC", "GC", "WiFiName", "WiFiCode",
                                                           "TouristTaxAccount", "SalesTaxAccount"}

    ''' <summary>
    ''' The lock-box, alarm, gate and Wi-Fi codes and tax accounts of a property the company sees
    ''' (table LBC: one row, no row for another property).
    ''' </summary>
    Public Function GetLBC(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Codes As New DataTable("LBC")
            Codes.Columns.Add("PropertyID", GetType(Integer))
            For Each Name As String In LockCodeColumns
                Codes.Columns.Add(Name, GetType(String))
            Next
            Dim Prop As DataRow = Store.PropertiesOf(MCUserID).FirstOrDefault(Function(P) CInt(P("ID")) = PropertyID)
            If Prop IsNot Nothing Then
                Dim Row As DataRow = Codes.Rows.Add(PropertyID)
                For Each Name As String In LockCodeColumns
                    Row(Name) = Prop(Name)
                Next
            End If
            Dim Ds As New DataSet
            Ds.Tables.Add(Codes)
            Ds.AcceptChanges()
            Return Ds
        End SyncLock
    End Function

    ''' <summary>
    ''' The changed codes (the LBC table GetLBC gave); "" when stored.
    ''' </summary>
    Public Function SaveLBC(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsLBC As DataSet, ByVal PropertyID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Prop As DataRow = Store.PropertiesOf(MCUserID).FirstOrDefault(Function(P) CInt(P("ID")) = PropertyID)
            If Prop Is Nothing Then Return "There is no such property."
            For Each R As DataRow In dsLBC.Tables(0).Rows
                If R.RowState = DataRowState.Deleted Then Continue For
                For Each Name As String In LockCodeColumns
                    If R.Table.Columns.Contains(Name) Then Prop(Name) = Trim(R(Name).ToString)
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

End Class
