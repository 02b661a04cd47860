' Stand-in for the missing TELTANOR server: voluntary-deduction payments and the odometer check.
Imports TELTANORSystem.ConstantsAndStructures.TELTANORDataStructures

Namespace TELTANORSystem.TELTANORNetBase

    Partial Public Class StandInServer

        Friend Shared Function OdometerCheck(ByVal proxy As TELTANORSocketProxy, ByVal cmd As ServerCommandInfo) As Reply
            Return New Reply("05", "Payment server not available")
        End Function

        Friend Shared Function Payments(ByVal proxy As TELTANORSocketProxy, ByVal cmd As ServerCommandInfo) As Reply
            Return New Reply("05", "Payment server not available")
        End Function

    End Class

End Namespace
