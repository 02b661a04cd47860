' Stand-in for the missing TELTANOR framework: its enumerations and server request structures.
Namespace TELTANORSystem.ConstantsAndStructures

    Public Class TELTANOREnumerations

        Public Enum DATA_FORM_MODE
            LOOKUP = 0
            Inspect = 1
            Add = 2
            Change = 3
            AddRecord = 4
        End Enum

        Public Enum TELTANORStatusStripMode
            NormalData
            ssRecord
        End Enum

        Public Enum TELTANORCaptionlabelPosition
            Left
            Above
            North
            TopLeft
        End Enum

        Public Enum TELTANORTextSpec
            None
            Normal
            Text
            StringSpec
            AlphaNumeric
            NoRestrictions
            Numeric
            NumericOnly
            NUMERIC_CHARACTERS
            [Integer]
            ZeroOrValue
        End Enum

        Public Enum TELTANORControlGrowToFitSpecs
            None
        End Enum

        Public Enum TELTANORDateOnErrorSpecs
            CurrentDate
        End Enum

        Public Enum TELTANORDatePickerStyle
            TextBoxDropDown
        End Enum

        Public Enum TELTANORDateTimeFormat
            English
        End Enum

    End Class

    Namespace TELTANORDataStructures

        ''' <summary>Application, module and task a request is addressed to.</summary>
        Public Structure ServerTaskInfo
            Public Task_App As String
            Public Task_Module As String
            Public Task_Task As String

            Public Sub New(ByVal app As String, ByVal moduleName As String, ByVal task As String)
                Task_App = app
                Task_Module = moduleName
                Task_Task = task
            End Sub
        End Structure

        ''' <summary>One request to the binary socket server: task, command codes, wait flag and data.</summary>
        Public Class ServerCommandInfo
            Public TaskInfo As ServerTaskInfo
            Public MOSys As String
            Public POSys As String
            Public Func As String
            Public WaitFlag As String
            Public Data As String

            Public Sub New(ByVal taskInfo As ServerTaskInfo, ByVal moSys As String, ByVal poSys As String, ByVal func As String, ByVal waitFlag As String, ByVal data As String)
                Me.TaskInfo = taskInfo
                Me.MOSys = moSys
                Me.POSys = poSys
                Me.Func = func
                Me.WaitFlag = waitFlag
                Me.Data = data
            End Sub
        End Class

    End Namespace

End Namespace
