Imports TELTANORSystem.TELTANORNetBase
Imports TELTANORSystem.ConstantsAndStructures.TELTANORDataStructures
Imports TELTANORSystem.Databases
Imports System.Globalization

''' <summary>
''' Voluntary deduction payments on the server (module HRVLD, MOSys "10"): the search, one payment
''' with its detail lines, add, change and delete. Every request raises its Notify… event once, when
''' the reply has come and the data properties are set, also when the server refuses; a refusal or
''' error is explained to the user here, because the callers show no message of their own.
''' Commands and layouts (documented in the stand-in server's StandInServer.Payments.vb):
'''   10 01 00 search, 10 02 00 one payment, 10 03 00/01 add (MPE / with detail lines),
'''   10 05 00/01 change (MPE / with detail lines), 10 04 00 delete.
''' </summary>
Public Class VolDedPayment

    ''' <summary>Search ranges as text; a member left Nothing or blank does not filter.</summary>
    Public Structure VolDedPaymentSearchParms
        Public District As String
        Public VPNumFrom As String
        Public VPNumTo As String
        Public DatePaidFrom As String
        Public DatePaidTo As String
        Public WarrNumFrom As String
        Public WarrNumTo As String
        Public VDNumFrom As String
        Public VDNumTo As String
        Public AuditDateFrom As String
        Public AuditDateTo As String
        Public AuditID As String
        Public UnpaidVP As String
    End Structure

    Public Event NotifyGetAllRecordsDone()
    Public Event NotifyRecordRetrieved()
    Public Event NotifyRecordAdded()
    Public Event NotifyRecordUpdated()
    Public Event NotifyRecordDeleted()

    ' The columns of AllRecords' "Table1", in the order of the server's payment record; "No" must
    ' stay at index 1, where the main window reads the selected payment's number.
    Private Shared ReadOnly PaymentColumns() As String = {"DiGl", "No", "AcctClass", "WrNo", "DatePaid", "DiNoRef", "VdNo", "Amount", "PdYy", "PdMm", "PdCycle", "AuditDate", "AuditTime", "AuditID"}

    Private _AllRecords As DataSet = ListSet()
    Private _DetailRecords As DataSet = DetailSet()
    Private _Requested As New GLDSYS.VOL_DED_PAYMENT(Nothing)
    ' What to do with the reply of the request in flight: status ("" after a timeout or an error) and text.
    Private _OnReply As Action(Of String, String)

    Public Property SearchParms As VolDedPaymentSearchParms
    Public Property QDBIAddVDP As GLDSYS.VOL_DED_PAYMENT
    Public Property QDBIAddVPDetails As Collection

    ''' <summary>The last search's payments: "Table1" with the columns of the payment record.</summary>
    Public ReadOnly Property AllRecords As DataSet
        Get
            Return _AllRecords
        End Get
    End Property

    ''' <summary>The last payment asked for; an empty record when it was not found.</summary>
    Public ReadOnly Property Requested_VolDedPayment As GLDSYS.VOL_DED_PAYMENT
        Get
            Return _Requested
        End Get
    End Property

    ''' <summary>That payment's detail lines: "Table1" with PayDate, SSN, SSNMask, Desc and Amount.</summary>
    Public ReadOnly Property DetailRecords As DataSet
        Get
            Return _DetailRecords
        End Get
    End Property

#Region "Requests"

    Public Sub GetAllRecords(ByVal socket As TELTANORSocketProxy)
        With SearchParms
            Send(socket, "01", "00", Num(.District, 3) & Num(.VPNumFrom, 6) & Num(.VPNumTo, 6) & Num(.DatePaidFrom, 8) & Num(.DatePaidTo, 8) &
                 Num(.WarrNumFrom, 8) & Num(.WarrNumTo, 8) & Num(.VDNumFrom, 5) & Num(.VDNumTo, 5) & Num(.AuditDateFrom, 8) & Num(.AuditDateTo, 8) &
                 Txt(.AuditID, 8) & Txt(.UnpaidVP, 1), AddressOf AllRecordsReceived)
        End With
    End Sub

    ''' <summary>The payment SearchParms.VPNumFrom of SearchParms.District; the other ranges do not apply.</summary>
    Public Sub GetVolDedPaymentRecord(ByVal socket As TELTANORSocketProxy)
        Send(socket, "02", "00", Num(SearchParms.District, 3) & Num(SearchParms.VPNumFrom, 6), AddressOf RecordReceived)
    End Sub

    Public Sub Delete(ByVal socket As TELTANORSocketProxy, ByVal id As String)
        Send(socket, "04", "00", Num(TELTANORClass.UserDiNo, 3) & Num(id, 6),
             Sub(status, info)
                 Report(status, info, "deleted", "Delete Not Allowed")
                 RaiseEvent NotifyRecordDeleted()
             End Sub)
    End Sub

    Public Sub MPEAdd(ByVal socket As TELTANORSocketProxy, ByVal payment As GLDSYS.VOL_DED_PAYMENT)
        Send(socket, "03", "00", Header(payment), AddressOf Added)
    End Sub

    Public Sub MPEUpdate(ByVal socket As TELTANORSocketProxy, ByVal payment As GLDSYS.VOL_DED_PAYMENT)
        Send(socket, "05", "00", Header(payment), AddressOf Updated)
    End Sub

    ''' <summary>Adds QDBIAddVDP with the detail lines in QDBIAddVPDetails.</summary>
    Public Sub QDBIAdd(ByVal socket As TELTANORSocketProxy)
        Send(socket, "03", "01", Header(QDBIAddVDP) & Lines(QDBIAddVPDetails), AddressOf Added)
    End Sub

    ''' <summary>Replaces payment QDBIAddVDP.No and its detail lines with QDBIAddVDP and QDBIAddVPDetails.</summary>
    Public Sub QDBIChange(ByVal socket As TELTANORSocketProxy)
        Send(socket, "05", "01", Header(QDBIAddVDP) & Lines(QDBIAddVPDetails), AddressOf Updated)
    End Sub

#End Region

#Region "Replies"

    Private Sub AllRecordsReceived(ByVal status As String, ByVal info As String)
        Dim result As DataSet = ListSet()
        If status = "03" Then
            For Each rec As String In CachedRecords()
                AddPaymentRow(result.Tables("Table1"), rec.Split("|"c))
            Next
            _mainForm.DisplayStatus(result.Tables("Table1").Rows.Count & " Vol Ded Payment(s) found")
        ElseIf status = "04" Then
            _mainForm.DisplayStatus(info)
        Else
            Problem(info)
        End If
        _AllRecords = result
        RaiseEvent NotifyGetAllRecordsDone()
    End Sub

    Private Sub RecordReceived(ByVal status As String, ByVal info As String)
        Dim payment As New GLDSYS.VOL_DED_PAYMENT(Nothing)
        Dim details As DataSet = DetailSet()
        If status = "03" Then
            For Each rec As String In CachedRecords()
                Dim f() As String = rec.Split("|"c)
                If f(0) = "H" Then
                    payment = ToPayment(f.Skip(1).ToArray)
                ElseIf f(0) = "D" Then
                    Dim ssn As String = f(2).PadLeft(9, "0"c)
                    details.Tables("Table1").Rows.Add(DateText(f(1)), ssn.Substring(0, 3) & "-" & ssn.Substring(3, 2) & "-" & ssn.Substring(5),
                                                      If(ssn = "000000000", "", FormatSSNMask(ssn)), f(3), ToAmount(f(4)))
                End If
            Next
        Else
            Report(status, info, "", "Not Found")
        End If
        _Requested = payment
        _DetailRecords = details
        RaiseEvent NotifyRecordRetrieved()
    End Sub

    Private Sub Added(ByVal status As String, ByVal info As String)
        Report(status, info, "added", "Add Not Allowed")
        RaiseEvent NotifyRecordAdded()
    End Sub

    Private Sub Updated(ByVal status As String, ByVal info As String)
        Report(status, info, "changed", "Change Not Allowed")
        RaiseEvent NotifyRecordUpdated()
    End Sub

    ''' <summary>
    ''' Success ("03") goes to the main window's status text as "Vol Ded Payment 000106 added" (when
    ''' done is given); a refusal ("04") to a message box titled refused; anything else is an error.
    ''' </summary>
    Private Sub Report(ByVal status As String, ByVal info As String, ByVal done As String, ByVal refused As String)
        If status = "03" Then
            If done <> "" Then _mainForm.DisplayStatus("Vol Ded Payment " & info & " " & done)
        ElseIf status = "04" Then
            MsgBox(info, vbExclamation, TELTANORGlobal.ApplicationFriendlyName & " - " & refused)
        Else
            Problem(info)
        End If
    End Sub

    Private Sub Problem(ByVal info As String)
        MsgBox("Problem encountered with the Vol Ded Payment request." & Chr(13) & Chr(10) & "The server returned the following message: " & info, vbExclamation, TELTANORGlobal.ApplicationFriendlyName & " - Operation Failed")
    End Sub

#End Region

#Region "Socket"

    ''' <summary>Sends one payment command; onReply runs once with the reply, a timeout or an error.</summary>
    Private Sub Send(ByVal socket As TELTANORSocketProxy, ByVal poSys As String, ByVal func As String, ByVal payload As String, ByVal onReply As Action(Of String, String))
        _OnReply = onReply
        _SCB.Caching = MySocketCallBack.CACHING_MODE.CACHE_RECORDS
        _SCB.ResetRecords()
        AddHandler _SCB.NotifyReceiveComplete, AddressOf ReceiveComplete
        AddHandler _SCB.NotifyServerTimeout, AddressOf ServerTimeout
        AddHandler _SCB.NotifyErrorInfo, AddressOf ServerError
        socket.TaskInfo = New ServerTaskInfo("HRE", "HRVLD", "GENERAL")
        socket.SendCommand(New ServerCommandInfo(socket.TaskInfo, "10", poSys, func, "N", payload))
    End Sub

    Private Sub ReceiveComplete(ByVal sender As Object, ByRef MH As TELTANORSocketProxy.MessageHeaderNET, ByVal strInfo As String, ByVal ServerReqStatus As TELTANORSocketProxy.ServerRequestStatus)
        Finish(MH.strStatus, strInfo)
    End Sub

    Private Sub ServerTimeout(ByVal sender As Object)
        Finish("", "The server did not answer in time.")
    End Sub

    Private Sub ServerError(ByVal sender As Object, ByRef errNum As Integer, ByVal errDesc As String)
        Finish("", "Error " & errNum & ": " & errDesc)
    End Sub

    Private Sub Finish(ByVal status As String, ByVal info As String)
        RemoveHandler _SCB.NotifyReceiveComplete, AddressOf ReceiveComplete
        RemoveHandler _SCB.NotifyServerTimeout, AddressOf ServerTimeout
        RemoveHandler _SCB.NotifyErrorInfo, AddressOf ServerError
        Dim onReply As Action(Of String, String) = _OnReply
        _OnReply = Nothing
        If onReply IsNot Nothing Then onReply(status, info)
    End Sub

    Private Shared Function CachedRecords() As String()
        Return _SCB.Records.Where(Function(r) r IsNot Nothing).ToArray
    End Function

#End Region

#Region "Layouts"

    ''' <summary>A number right-aligned and zero-filled to width; blank gives spaces (not given).</summary>
    Private Shared Function Num(ByVal value As String, ByVal width As Integer) As String
        If value Is Nothing OrElse value.Trim = "" Then Return Space(width)
        Return CoreRoutines.GetFixedLengthString(value.Trim, width, "0"c)
    End Function

    Private Shared Function Txt(ByVal value As String, ByVal width As Integer) As String
        Return CoreRoutines.GetFixedLengthString(If(value, "").Trim, width, " "c, True)
    End Function

    ''' <summary>An amount as "+" or "-" and 14 digits of cents: -12.5 gives "-00000000001250".</summary>
    Private Shared Function Money(ByVal amount As Double) As String
        Dim cents As Long = CLng(Math.Round(amount * 100, MidpointRounding.AwayFromZero))
        Return If(cents < 0, "-", "+") & Math.Abs(cents).ToString.PadLeft(14, "0"c)
    End Function

    ''' <summary>CCYYMMDD; the blank date 12/31/1899 gives "00000000".</summary>
    Private Shared Function DateNum(ByVal d As Date) As String
        If d.Date = New Date(1899, 12, 31) Then Return "00000000"
        Return getCCYYMMDDStringFromDate(d)
    End Function

    ''' <summary>The payment header: districts, VP #, vol-ded, processing month/year/cycle, amount, account (68).</summary>
    Private Shared Function Header(ByVal p As GLDSYS.VOL_DED_PAYMENT) As String
        Return Num(p.DiGl, 3) & Num(p.DiNoRef, 3) & Num(p.No, 6) & Txt(p.VdNo, 5) & Num(p.PdMm, 2) & Num(p.PdYy, 2) & Num(p.PdCycle, 2) & Money(p.Amount) & Txt(p.Acctclass, 30)
    End Function

    ''' <summary>The count of detail lines (3), then each line: pay date, SSN, description, amount (72).</summary>
    Private Shared Function Lines(ByVal details As Collection) As String
        Dim sb As New Text.StringBuilder(If(details Is Nothing, 0, details.Count).ToString("000"))
        If details IsNot Nothing Then
            For Each d As GLDSYS.VP_DETAIL In details
                sb.Append(DateNum(d.VpdDate) & Num(d.VpdSsn, 9) & Txt(d.VpdDesc, 40) & Money(d.VpdAmount))
            Next
        End If
        Return sb.ToString
    End Function

    Private Shared Function ListSet() As DataSet
        Dim ds As New DataSet
        Dim t As DataTable = ds.Tables.Add("Table1")
        For Each c As String In PaymentColumns
            t.Columns.Add(c, If(c = "Amount", GetType(Decimal), GetType(String)))
        Next
        Return ds
    End Function

    Private Shared Function DetailSet() As DataSet
        Dim ds As New DataSet
        Dim t As DataTable = ds.Tables.Add("Table1")
        t.Columns.Add("PayDate", GetType(String))
        t.Columns.Add("SSN", GetType(String))
        t.Columns.Add("SSNMask", GetType(String))
        t.Columns.Add("Desc", GetType(String))
        t.Columns.Add("Amount", GetType(Decimal))
        Return ds
    End Function

    Private Shared Sub AddPaymentRow(ByVal t As DataTable, ByVal f() As String)
        Dim row As DataRow = t.NewRow
        For i As Integer = 0 To Math.Min(f.Length, PaymentColumns.Length) - 1
            row(i) = If(PaymentColumns(i) = "Amount", CObj(ToAmount(f(i))), f(i))
        Next
        t.Rows.Add(row)
    End Sub

    ''' <summary>A payment record's fields (in PaymentColumns order) as a VOL_DED_PAYMENT.</summary>
    Private Shared Function ToPayment(ByVal f() As String) As GLDSYS.VOL_DED_PAYMENT
        Dim p As New GLDSYS.VOL_DED_PAYMENT(Nothing)
        p.DiGl = f(0)
        p.No = f(1)
        p.Acctclass = f(2)
        p.WrNo = f(3)
        If Val(f(4)) <> 0 Then p.DatePaid = Date.ParseExact(f(4), "yyyyMMdd", CultureInfo.InvariantCulture)
        p.DiNoRef = f(5)
        p.VdNo = f(6)
        p.Amount = CDbl(ToAmount(f(7)))
        p.PdYy = f(8)
        p.PdMm = f(9)
        p.PdCycle = f(10)
        Return p
    End Function

    Private Shared Function ToAmount(ByVal text As String) As Decimal
        Return Decimal.Parse(text, NumberStyles.Number, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>CCYYMMDD as MM/dd/yyyy; "00000000" gives "".</summary>
    Private Shared Function DateText(ByVal ccyymmdd As String) As String
        If Val(ccyymmdd) = 0 Then Return ""
        Return Date.ParseExact(ccyymmdd, "yyyyMMdd", CultureInfo.InvariantCulture).ToString("MM/dd/yyyy", CultureInfo.InvariantCulture)
    End Function

#End Region

End Class
