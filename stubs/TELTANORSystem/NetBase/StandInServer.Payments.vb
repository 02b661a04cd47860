' Stand-in for the missing TELTANOR server: voluntary-deduction payments and the odometer check.
'
' Tables in the data folder (StandInData, "|"-separated, first line the column names):
'   payments.txt    DiGl|No|AcctClass|WrNo|DatePaid|DiNoRef|VdNo|Amount|PdYy|PdMm|PdCycle|AuditDate|AuditTime|AuditID
'                   DiGl/DiNoRef owner and reference district, No the 6-digit VP # (unique in the file),
'                   DatePaid CCYYMMDD ("00000000" = unpaid), Amount "-12.50", AuditDate CCYYMMDD,
'                   AuditTime HHMMSS, AuditID the user who last added or changed the payment.
'   paydetails.txt  No|PayDate|SSN|Desc|Amount   one row a detail line of payment No, in order;
'                   PayDate CCYYMMDD ("00000000" = none), SSN 9 digits ("000000000" = none).
'   odometers.txt   District|Odometer|Status     Status "OPEN" lets the district add payments.
'
' Payload fields (1-based positions): N(w) a number right-aligned and zero-filled, all spaces when
' not given; X(w) text padded with spaces; M a signed amount in cents, "+" or "-" and 14 digits
' ("-00000000001250" is -12.50). Districts and numbers are compared as numbers.
'
' The payment record of a reply, fields separated by "|":
'   DiGl|No|AcctClass|WrNo|DatePaid|DiNoRef|VdNo|Amount|PdYy|PdMm|PdCycle|AuditDate|AuditTime|AuditID
'   with DiGl and DiNoRef 2 digits on an MPE server (proxy.ServerDataType "MPE"), 3 otherwise.
'
' Commands (module HRVLD; MOSys PoSys Func: payload -> reply):
'   12 02 00  odometer check. No payload. "03" when the user's district (user.txt UserDiNo) has an
'             OPEN odometer, else "04" with the reason.
'   10 01 00  search. District N3 (1-3), VP # from/to N6 N6 (4-15), date paid from/to N8 N8
'             (16-31, CCYYMMDD), warrant # from/to N8 N8 (32-47), vol-ded # from/to N5 N5 (48-57),
'             audit date from/to N8 N8 (58-73), audit ID X8 (74-81, matches the start of the
'             stored ID), unpaid only X1 (82, "Y"). -> one payment record for each payment of the
'             district inside every range given; "03", or "04" "No Vol Ded Payments found".
'   10 02 00  one payment. District N3, VP # N6. -> "H|" + its payment record, then (not on MPE)
'             "D|PayDate|SSN|Desc|Amount" for each detail line (PayDate CCYYMMDD, SSN 9 digits,
'             Amount "-12.50"); "03", or "04" when there is no such payment.
'   10 03 00  add (MPE): the payment header below. -> "03" with the new VP # as the text.
'   10 03 01  add with detail lines (any other server type): header, count N3 (69-71), then count
'             detail lines of 72: PayDate N8 (CCYYMMDD, "00000000" none), SSN N9, Desc X40, Amount M.
'             At least one line is required. -> "03" with the new VP #.
'   10 05 00  change (MPE) / 10 05 01 change with detail lines: as add; the header's VP # names the
'             payment, whose lines are replaced. A paid payment is refused. -> "03" with the VP #.
'   10 04 00  delete. District N3, VP # N6. A paid payment is refused. -> "03" with the VP #.
'   The payment header (68): DiGl N3 (1-3), DiNoRef N3 (4-6), VP # N6 (7-12), VdNo X5 (13-17), PdMm
'   N2 (18-19), PdYy N2 (20-21), PdCycle N2 (22-23), Amount M (24-38), AcctClass X30 (39-68).
'   A new or changed payment gets the audit date, time and the user's name as its audit ID; a new one
'   gets the next VP #, warrant # "00000000" and date paid "00000000". Adds and changes sent by the
'   wrong path for the server type are refused with "05"; refusals name their reason in the text.
Imports System.Globalization
Imports TELTANORSystem.ConstantsAndStructures.TELTANORDataStructures

Namespace TELTANORSystem.TELTANORNetBase

    Partial Public Class StandInServer

        Private Shared ReadOnly PaymentColumns() As String = {"DiGl", "No", "AcctClass", "WrNo", "DatePaid", "DiNoRef", "VdNo", "Amount", "PdYy", "PdMm", "PdCycle", "AuditDate", "AuditTime", "AuditID"}
        Private Shared ReadOnly DetailColumns() As String = {"No", "PayDate", "SSN", "Desc", "Amount"}
        Private Const HeaderLength As Integer = 68
        Private Const DetailLength As Integer = 72

        Friend Shared Function OdometerCheck(ByVal proxy As TELTANORSocketProxy, ByVal cmd As ServerCommandInfo) As Reply
            Dim district As String = StandInData.UserValue("UserDiNo")
            Dim odometers As List(Of Dictionary(Of String, String)) = StandInData.ReadTable("odometers").Where(Function(r) SameNumber(r("District"), district)).ToList
            If odometers.Any(Function(r) r("Status").Trim.ToUpper = "OPEN") Then Return New Reply("03", "")
            If odometers.Count = 0 Then Return New Reply("04", "District " & district & " has no odometer on file, so no payment can be added.")
            Return New Reply("04", "Odometer " & odometers.Last()("Odometer") & " of district " & district & " is " & odometers.Last()("Status").Trim.ToLower & ", so no payment can be added.")
        End Function

        Friend Shared Function Payments(ByVal proxy As TELTANORSocketProxy, ByVal cmd As ServerCommandInfo) As Reply
            Dim data As String = If(cmd.Data, "")
            Dim mpe As Boolean = proxy.ServerDataType.Trim = "MPE"
            Select Case cmd.POSys & cmd.Func
                Case "0100" : Return SearchPayments(data, mpe)
                Case "0200" : Return GetPayment(data, mpe)
                Case "0300", "0301", "0500", "0501"
                    If mpe <> (cmd.Func = "00") Then Return New Reply("05", If(mpe, "An MPE server keeps no detail lines; send the payment alone.", "This server keeps payments with their detail lines; send them with the payment."))
                    Return SavePayment(data, cmd.POSys = "03", Not mpe)
                Case "0400" : Return DeletePayment(data)
            End Select
            Return New Reply("05", "Unknown payment command 10 " & cmd.POSys & " " & cmd.Func)
        End Function

        Private Shared Function SearchPayments(ByVal data As String, ByVal mpe As Boolean) As Reply
            Dim reply As New Reply("03", "")
            Dim auditID As String = Field(data, 74, 8)
            For Each row As Dictionary(Of String, String) In StandInData.ReadTable("payments")
                If Not SameNumber(row("DiGl"), Field(data, 1, 3)) Then Continue For
                If Not InRange(row("No"), Field(data, 4, 6), Field(data, 10, 6)) Then Continue For
                If Not InRange(row("DatePaid"), Field(data, 16, 8), Field(data, 24, 8)) Then Continue For
                If Not InRange(row("WrNo"), Field(data, 32, 8), Field(data, 40, 8)) Then Continue For
                If Not InRange(row("VdNo"), Field(data, 48, 5), Field(data, 53, 5)) Then Continue For
                If Not InRange(row("AuditDate"), Field(data, 58, 8), Field(data, 66, 8)) Then Continue For
                If auditID <> "" AndAlso Not row("AuditID").StartsWith(auditID, StringComparison.OrdinalIgnoreCase) Then Continue For
                If Field(data, 82, 1) = "Y" AndAlso Val(row("DatePaid")) <> 0 Then Continue For
                reply.Records.Add(PaymentRecord(row, mpe))
            Next
            If reply.Records.Count = 0 Then Return New Reply("04", "No Vol Ded Payments found")
            Return reply
        End Function

        Private Shared Function GetPayment(ByVal data As String, ByVal mpe As Boolean) As Reply
            Dim row As Dictionary(Of String, String) = FindPayment(StandInData.ReadTable("payments"), Field(data, 4, 6), Field(data, 1, 3))
            If row Is Nothing Then Return New Reply("04", "Vol Ded Payment " & Field(data, 4, 6) & " was not found in district " & Field(data, 1, 3) & ".")
            Dim reply As New Reply("03", "")
            reply.Records.Add("H|" & PaymentRecord(row, mpe))
            If Not mpe Then
                For Each line As Dictionary(Of String, String) In StandInData.ReadTable("paydetails").Where(Function(d) SameNumber(d("No"), row("No")))
                    reply.Records.Add(String.Join("|", "D", line("PayDate"), line("SSN"), line("Desc"), line("Amount")))
                Next
            End If
            Return reply
        End Function

        Private Shared Function SavePayment(ByVal data As String, ByVal isAdd As Boolean, ByVal withLines As Boolean) As Reply
            If data.Length < HeaderLength Then Return New Reply("05", "The payment is incomplete.")
            Dim lines As New List(Of Dictionary(Of String, String))
            If withLines Then
                Dim count As Integer = CInt(Val(Field(data, HeaderLength + 1, 3)))
                For i As Integer = 0 To count - 1
                    Dim start As Integer = HeaderLength + 4 + i * DetailLength
                    lines.Add(New Dictionary(Of String, String) From {
                        {"PayDate", Field(data, start, 8).PadLeft(8, "0"c)}, {"SSN", Field(data, start + 8, 9).PadLeft(9, "0"c)},
                        {"Desc", Clean(Field(data, start + 17, 40))}, {"Amount", AmountText(Mid(data, start + 57, 15))}})
                Next
                If lines.Count = 0 Then Return New Reply("04", "A payment needs at least one detail line.")
            End If

            Dim payments As List(Of Dictionary(Of String, String)) = StandInData.ReadTable("payments")
            Dim row As Dictionary(Of String, String)
            If isAdd Then
                Dim last As Double = If(payments.Count = 0, 0, payments.Max(Function(r) Val(r("No"))))
                row = New Dictionary(Of String, String) From {{"No", (last + 1).ToString("000000")}, {"WrNo", "00000000"}, {"DatePaid", "00000000"}}
                payments.Add(row)
            Else
                row = FindPayment(payments, Field(data, 7, 6), "")
                If row Is Nothing Then Return New Reply("04", "Vol Ded Payment " & Field(data, 7, 6) & " was not found.")
                If Val(row("DatePaid")) <> 0 Then Return New Reply("04", PaidReason(row, "changed"))
            End If
            row("DiGl") = Field(data, 1, 3)
            row("DiNoRef") = Field(data, 4, 3)
            row("VdNo") = Field(data, 13, 5)
            row("PdMm") = Field(data, 18, 2)
            row("PdYy") = Field(data, 20, 2)
            row("PdCycle") = Field(data, 22, 2)
            row("Amount") = AmountText(Mid(data, 24, 15))
            row("AcctClass") = Clean(Field(data, 39, 30))
            row("AuditDate") = Now.ToString("yyyyMMdd")
            row("AuditTime") = Now.ToString("HHmmss")
            row("AuditID") = StandInData.UserValue("UserName")
            StandInData.WriteTable("payments", PaymentColumns, payments)

            If withLines Then
                Dim details As List(Of Dictionary(Of String, String)) = StandInData.ReadTable("paydetails")
                details.RemoveAll(Function(d) SameNumber(d("No"), row("No")))
                For Each line As Dictionary(Of String, String) In lines
                    line("No") = row("No")
                    details.Add(line)
                Next
                StandInData.WriteTable("paydetails", DetailColumns, details)
            End If
            Return New Reply("03", row("No"))
        End Function

        Private Shared Function DeletePayment(ByVal data As String) As Reply
            Dim payments As List(Of Dictionary(Of String, String)) = StandInData.ReadTable("payments")
            Dim row As Dictionary(Of String, String) = FindPayment(payments, Field(data, 4, 6), Field(data, 1, 3))
            If row Is Nothing Then Return New Reply("04", "Vol Ded Payment " & Field(data, 4, 6) & " was not found in district " & Field(data, 1, 3) & ".")
            If Val(row("DatePaid")) <> 0 Then Return New Reply("04", PaidReason(row, "deleted"))
            payments.Remove(row)
            StandInData.WriteTable("payments", PaymentColumns, payments)
            Dim details As List(Of Dictionary(Of String, String)) = StandInData.ReadTable("paydetails")
            details.RemoveAll(Function(d) SameNumber(d("No"), row("No")))
            StandInData.WriteTable("paydetails", DetailColumns, details)
            Return New Reply("03", row("No"))
        End Function

        ''' <summary>The payment numbered no (and of district, when one is given), or Nothing.</summary>
        Private Shared Function FindPayment(ByVal payments As List(Of Dictionary(Of String, String)), ByVal no As String, ByVal district As String) As Dictionary(Of String, String)
            If no = "" Then Return Nothing
            Return payments.FirstOrDefault(Function(r) SameNumber(r("No"), no) AndAlso (district = "" OrElse SameNumber(r("DiGl"), district)))
        End Function

        Private Shared Function PaymentRecord(ByVal row As Dictionary(Of String, String), ByVal mpe As Boolean) As String
            Dim width As Integer = If(mpe, 2, 3)
            Return String.Join("|", PaymentColumns.Select(Function(c) If(c = "DiGl" OrElse c = "DiNoRef", CInt(Val(row(c))).ToString.PadLeft(width, "0"c), row(c))))
        End Function

        Private Shared Function PaidReason(ByVal row As Dictionary(Of String, String), ByVal what As String) As String
            Dim paid As String = row("DatePaid")
            If paid.Length = 8 Then paid = paid.Substring(4, 2) & "/" & paid.Substring(6, 2) & "/" & paid.Substring(0, 4)
            Return "Vol Ded Payment " & row("No") & " was paid on " & paid & " (warrant " & row("WrNo") & ") and cannot be " & what & "."
        End Function

        ''' <summary>Characters start.. of the payload (1-based), trimmed; "" past its end.</summary>
        Private Shared Function Field(ByVal data As String, ByVal start As Integer, ByVal width As Integer) As String
            Return Mid(If(data, ""), start, width).Trim
        End Function

        Private Shared Function SameNumber(ByVal a As String, ByVal b As String) As Boolean
            Return a.Trim <> "" AndAlso b.Trim <> "" AndAlso Val(a) = Val(b)
        End Function

        ''' <summary>True when value lies inside the numbers from and to; an end not given does not limit.</summary>
        Private Shared Function InRange(ByVal value As String, ByVal fromValue As String, ByVal toValue As String) As Boolean
            If fromValue <> "" AndAlso Val(value) < Val(fromValue) Then Return False
            If toValue <> "" AndAlso Val(value) > Val(toValue) Then Return False
            Return True
        End Function

        ''' <summary>An M field ("+" or "-" and 14 digits of cents) as table text, "-12.50".</summary>
        Private Shared Function AmountText(ByVal money As String) As String
            Dim cents As Decimal = CDec(Val(Mid(money, 2)))
            If money.StartsWith("-") Then cents = -cents
            Return (cents / 100D).ToString("0.00", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Text kept in a table field: the table's separator cannot be stored.</summary>
        Private Shared Function Clean(ByVal text As String) As String
            Return text.Replace("|", "/")
        End Function

    End Class

End Namespace
