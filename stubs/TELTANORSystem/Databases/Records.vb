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

        ''' <summary>A payment record: a Structure, so a record declared without New is an empty one.</summary>
        Public Structure VOL_DED_PAYMENT
            Public No, DiGl, DiNoRef, VdNo, PdMm, PdYy, PdCycle, Acctclass, WrNo As String
            Public Amount As Double
            Public DatePaid As Date

            Public Sub New(ByVal init As Object)
                No = "" : DiGl = "" : DiNoRef = "" : VdNo = "" : PdMm = "" : PdYy = "" : PdCycle = "" : Acctclass = "" : WrNo = ""
                DatePaid = New Date(1899, 12, 31)
            End Sub
        End Structure

        Public Structure VP_DETAIL
            Public VpdDiGl, VpdDiNoRef, VpdNo, VpdWrNo, VpdSsn, VpdDesc As String
            Public VpdDate As Date
            Public VpdAmount As Double

            Public Sub New(ByVal init As Object)
                VpdDiGl = "" : VpdDiNoRef = "" : VpdNo = "" : VpdWrNo = "" : VpdSsn = "" : VpdDesc = ""
                VpdDate = New Date(1899, 12, 31)
            End Sub
        End Structure

    End Namespace

    Namespace RETSYS

        Public Class M_TRANS_CTL
            Public Sub New(ByVal init As Object)
            End Sub
        End Class

    End Namespace

End Namespace
