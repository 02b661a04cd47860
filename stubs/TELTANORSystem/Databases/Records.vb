' Stand-in for the missing TELTANOR framework: the database record types, filled from the data
' folder's master files and server records.
Imports TELTANORSystem.TELTANORNetBase

Namespace TELTANORSystem.Databases

    Namespace PERPAY

        Public Class DISTRICT
            Implements IMasterfileRetriever

            Public Property No As String = ""
            Public Property Name As String = ""

            Public Sub LoadFromRow(ByVal row As Dictionary(Of String, String)) Implements IMasterfileRetriever.LoadFromRow
                No = row("No")
                Name = row("Name")
            End Sub
        End Class

    End Namespace

    Namespace GLDSYS

        ''' <summary>A ledger district: its account layout. AcField* are lists of AcNoFields + 1 entries.</summary>
        Public Class DISTRICT
            Implements IMasterfileRetriever

            Public Property No As String = ""
            Public Property YrNo As String = ""
            Public Property AcctTitle As String = ""
            Public Property AcctclassLen As Integer
            Public Property AcNoFields As Integer
            Public AcFieldLen() As Integer = {}
            Public AcFieldDelim() As String = {}
            Public AcFieldType() As String = {}

            Public Sub New()
            End Sub

            Public Sub New(ByVal init As Object)
            End Sub

            ''' <summary>Fields of the layout columns are separated by ","; AcFieldLen, AcFieldDelim and AcFieldType.</summary>
            Public Sub LoadFromRow(ByVal row As Dictionary(Of String, String)) Implements IMasterfileRetriever.LoadFromRow
                No = row("No")
                YrNo = row("YrNo")
                AcctTitle = row("AcctTitle")
                AcctclassLen = CInt(Val(row("AcctclassLen")))
                AcNoFields = CInt(Val(row("AcNoFields")))
                AcFieldLen = row("AcFieldLen").Split(","c).Select(Function(v) CInt(Val(v))).ToArray
                AcFieldDelim = row("AcFieldDelim").Split(","c)
                AcFieldType = row("AcFieldType").Split(","c)
                ReDim Preserve AcFieldLen(AcNoFields), AcFieldDelim(AcNoFields), AcFieldType(AcNoFields)
            End Sub
        End Class

        Public Class VOL_DED_PAYMENT
            Public Property No As String = ""
            Public Property DiGl As String = ""
            Public Property DiNoRef As String = ""
            Public Property VdNo As String = ""
            Public Property PdMm As String = ""
            Public Property PdYy As String = ""
            Public Property PdCycle As String = ""
            Public Property Acctclass As String = ""
            Public Property Amount As Double
            Public Property DatePaid As Date = New Date(1899, 12, 31)
            Public Property WrNo As String = ""

            Public Sub New(ByVal init As Object)
            End Sub
        End Class

        Public Class VP_DETAIL
            Public Property VpdDiGl As String = ""
            Public Property VpdDiNoRef As String = ""
            Public Property VpdNo As String = ""
            Public Property VpdWrNo As String = ""
            Public Property VpdDate As Date = New Date(1899, 12, 31)
            Public Property VpdSsn As String = ""
            Public Property VpdDesc As String = ""
            Public Property VpdAmount As Double

            Public Sub New(ByVal init As Object)
            End Sub
        End Class

    End Namespace

    Namespace RETSYS

        Public Class M_TRANS_CTL
            Public Sub New(ByVal init As Object)
            End Sub
        End Class

    End Namespace

End Namespace
