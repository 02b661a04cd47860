' Stand-in for the missing TELTANOR framework: the menu links of the function tree (links.txt).
Namespace TELTANORSystem.TELTANORNetBase

    Public Class LinkNode
        Inherits TreeNode

        Public Property RecordType As String = ""
        Public Property Category_1 As String = ""
        Public Property Category_2 As String = ""
        Public Property Category_3 As String = ""
        Public Property ModuleOrTaskFlag As String = ""
        Public Property ModuleOrTaskName As String = ""
        Public Property MasterFileID As String = ""
        Public Property SecurityFlag As String = ""
        Public Property Enabled As Boolean = True
        Public Property Writable As Boolean = False

        Public Function IsModule() As Boolean
            Return Trim(ModuleOrTaskFlag) = "M"
        End Function

        Public Function IsTask() As Boolean
            Return Trim(ModuleOrTaskFlag) = "T"
        End Function

        ''' <summary>Fresh nodes for every link of the menu, in file order.</summary>
        Public Shared Function RetrieveAll(ByVal socket As TELTANORSocketProxy) As LinkNode()
            Return StandInData.ReadTable("links").Select(Function(r) New LinkNode With {
                .Text = r("Text"), .ToolTipText = r("ToolTip"), .RecordType = r("RecordType"),
                .Category_1 = r("Category_1"), .Category_2 = r("Category_2"), .Category_3 = r("Category_3"),
                .ModuleOrTaskFlag = r("ModuleOrTaskFlag"), .ModuleOrTaskName = r("ModuleOrTaskName"),
                .MasterFileID = r("MasterFileID")}).ToArray
        End Function

        ''' <summary>A link shows only when its security enables it.</summary>
        Public Shared Function ShouldLinkNodeBeDisplayed(ByVal node As LinkNode) As Boolean
            Return node.Enabled
        End Function

    End Class

    ''' <summary>Stores named objects per user in the data folder (saved\NAME_KEY.txt).</summary>
    Public Class SerializedObjectSaver

        Public Sub New(ByVal socket As TELTANORSocketProxy)
        End Sub

        Public Sub SaveSerializedObject(ByVal objectId As String, ByVal key As String, ByVal text As String)
            Dim folder As String = StandInData.PathOf("saved")
            Directory.CreateDirectory(folder)
            File.WriteAllText(Path.Combine(folder, String.Join("_", (objectId & "_" & key).Split(Path.GetInvalidFileNameChars)) & ".txt"), text)
        End Sub

    End Class

    Public Class LargeStringSaver
    End Class

End Namespace
