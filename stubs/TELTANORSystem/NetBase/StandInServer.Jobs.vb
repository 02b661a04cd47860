' Stand-in for the missing TELTANOR job server: report and STRS/PERS job submits.
Imports TELTANORSystem.ConstantsAndStructures.TELTANORDataStructures

Namespace TELTANORSystem.TELTANORNetBase

    Partial Public Class StandInServer

        Friend Shared Function SubmitReport(ByVal proxy As TELTANORSocketProxy, ByVal cmd As ServerCommandInfo) As Reply
            Return New Reply("05", "Job server not available")
        End Function

        Friend Shared Function CheckPayrollFiles(ByVal proxy As TELTANORSocketProxy, ByVal cmd As ServerCommandInfo) As Reply
            Return New Reply("05", "Job server not available")
        End Function

        Friend Shared Function SubmitSTRSorPERS(ByVal proxy As TELTANORSocketProxy, ByVal cmd As ServerCommandInfo) As Reply
            Return New Reply("05", "Job server not available")
        End Function

    End Class

End Namespace
