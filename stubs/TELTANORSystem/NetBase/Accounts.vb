' Stand-in for the missing TELTANOR framework: the GL account check and the GL account lookup
' program, answered from the data folder's glaccounts.txt:
'   District|Year|Account|Title   Account without delimiters (the account box's ClipText form).
' Districts and years are compared as numbers.
Namespace TELTANORSystem.TELTANORNetBase

    ''' <summary>Checks an account against the ledger; the result is read back from ValidAccount and ErrorMessage.</summary>
    Public Class ValidateAccount

        Private Shared _ValidAccount As Boolean
        Private Shared _ErrorMessage As String = ""

        Public Shared ReadOnly Property ValidAccount As Boolean
            Get
                Return _ValidAccount
            End Get
        End Property

        Public Shared ReadOnly Property ErrorMessage As String
            Get
                Return _ErrorMessage
            End Get
        End Property

        ''' <summary>
        ''' account may carry its delimiters ("10-2000-3000"); only letters, digits and "?" count.
        ''' An account with a "?" left in it is incomplete. The last argument is not used here.
        ''' </summary>
        Public Shared Sub CheckAccount(ByVal district As String, ByVal year As String, ByVal account As String, ByVal flag As Boolean)
            Dim clip As String = New String(If(account, "").Where(Function(ch) Char.IsLetterOrDigit(ch) OrElse ch = "?"c).ToArray).ToUpper
            _ValidAccount = False
            If clip = "" Then
                _ErrorMessage = "An account is required"
            ElseIf clip.Contains("?") Then
                _ErrorMessage = "Account " & account.Trim & " is incomplete"
            ElseIf Not AccountsOf(district, year).Any(Function(r) r("Account").Trim.ToUpper = clip) Then
                _ErrorMessage = "Account " & account.Trim & " is not on file for district " & district & ", year " & year
            Else
                _ValidAccount = True
                _ErrorMessage = ""
            End If
        End Sub

        ''' <summary>The rows of glaccounts.txt for the district and year.</summary>
        Friend Shared Function AccountsOf(ByVal district As String, ByVal year As String) As List(Of Dictionary(Of String, String))
            Return StandInData.ReadTable("glaccounts").Where(Function(r) Val(r("District")) = Val(district) AndAlso Val(r("Year")) = Val(year)).ToList
        End Function

    End Class

    ''' <summary>
    ''' The GL account lookup program: a small window listing the GL accounts of UserDI and UserYR.
    ''' It stays open beside the caller, which polls AccountReturned until the user picks one.
    ''' </summary>
    Public Class GLLookupWrapper

        Private Shared _Dialog As Form
        Private Shared _AccountReturned As String = ""

        Public Shared Property DontReturnAcct As Boolean
        Public Shared Property SessionID As String
        Public Shared Property UserDI As String
        Public Shared Property UserYR As String
        Public Shared Property UserSite As String
        Public Shared Property DATAName As String

        ''' <summary>The account picked (without delimiters); "" until one is picked. Read from any thread.</summary>
        Public Shared ReadOnly Property AccountReturned As String
            Get
                Return Threading.Volatile.Read(_AccountReturned)
            End Get
        End Property

        ''' <summary>0 when the lookup is free (the last result is then forgotten), 1 while its window is open.</summary>
        Public Shared Function InitLookup() As Integer
            If _Dialog IsNot Nothing AndAlso Not _Dialog.IsDisposed Then Return 1
            Threading.Volatile.Write(_AccountReturned, "")
            Return 0
        End Function

        Public Shared Sub ShowLookUp(ByVal owner As Object)
            Dim list As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False, .Name = "lvwAccounts"}
            list.Columns.Add("Account", 110)
            list.Columns.Add("Title", 220)
            For Each row As Dictionary(Of String, String) In ValidateAccount.AccountsOf(UserDI, UserYR)
                list.Items.Add(New ListViewItem({row("Account").Trim, row("Title")}))
            Next
            Dim ok As New Button With {.Text = "OK", .Dock = DockStyle.Right, .Name = "btnOK"}
            Dim cancel As New Button With {.Text = "Cancel", .Dock = DockStyle.Right, .DialogResult = DialogResult.Cancel}
            Dim buttons As New Panel With {.Dock = DockStyle.Bottom, .Height = 28}
            buttons.Controls.AddRange({ok, cancel})
            Dim dialog As New Form With {.Text = "GL Account Lookup - District " & UserDI & " Year " & UserYR, .Name = "GLAccountLookup",
                                         .Size = New Size(380, 320), .StartPosition = FormStartPosition.CenterScreen,
                                         .ShowInTaskbar = False, .MinimizeBox = False, .MaximizeBox = False, .AcceptButton = ok, .CancelButton = cancel}
            dialog.Controls.Add(list)
            dialog.Controls.Add(buttons)
            Dim choose As EventHandler =
                Sub(s, e)
                    If list.SelectedItems.Count = 0 Then Return
                    If Not DontReturnAcct Then Threading.Volatile.Write(_AccountReturned, list.SelectedItems(0).Text)
                    dialog.Close()
                End Sub
            AddHandler ok.Click, choose
            AddHandler list.DoubleClick, choose
            AddHandler cancel.Click, Sub(s, e) dialog.Close()
            If list.Items.Count > 0 Then list.Items(0).Selected = True
            _Dialog = dialog
            dialog.Show(TryCast(owner, IWin32Window))
        End Sub

    End Class

End Namespace
