' Keeps two lookup tables, district number to district name and an ID-to-name table from
' _VolDedInfo, and raises events when they are refreshed. UpdateAllHashes sets _IsLoadingAll, so
' the district refresh chains into the VolDedInfo refresh instead of raising its own event. The
' VolDedInfo refresh subscribes a handler, asks _VolDedInfo for the table through _MySocketProxy,
' and finishes in ProcessVolDedInfoHash. Only that handler clears the flag and raises
' NotifyAllHashesUpdated.
Option Explicit On

Public Class DropDownData

    '** Private Property Variables **
    Private _HasVolDedInfo As Boolean
    Private _HasDistricts As Boolean
    Private _VolDedInfoHash As New System.Collections.Hashtable
    Private _DistrictHash As New System.Collections.Hashtable

    ''' <summary>
    ''' Set only by UpdateAllHashes and cleared only in ProcessVolDedInfoHash.
    ''' </summary>
    Private _IsLoadingAll As Boolean = False

    '** Public Events **
    Public Event NotifyVolDedInfoUpdated()
    Public Event NotifyDistrictsUpdated()
    Public Event NotifyAllHashesUpdated()

#Region " Properties "

    '** Public Property **
    Public ReadOnly Property Districts() As Hashtable
        Get
            Return _DistrictHash
        End Get
    End Property

    '** Public Property **
    Public Property HasDistricts() As Boolean
        Get
            Return _HasDistricts
        End Get
        Set(ByVal Value As Boolean)
            Me._HasDistricts = Value
        End Set
    End Property

    '** Public Property **
    Public ReadOnly Property VolDedInfo() As Hashtable
        Get
            Return _VolDedInfoHash
        End Get
    End Property

    '** Public Property **
    Public Property HasVolDedInfo() As Boolean
        Get
            Return _HasVolDedInfo
        End Get
        Set(ByVal Value As Boolean)
            Me._HasVolDedInfo = Value
        End Set
    End Property

#End Region

#Region " Protected Internal Methods "

    '** Protected Internal Method **
    Protected Friend Sub UpdateAllHashes()

        _IsLoadingAll = True

        UpdateDistrictHash()

    End Sub

    '** Protected Internal Method **
    Protected Friend Sub UpdateDistrictHash()

        '** Populate the district Hash Table **
        _DistrictHash.Clear()
        For Each de As KeyValuePair(Of String, TELTANORSystem.TELTANORNetBase.IMasterfileRetriever) In _DistrictsDictionary
            Dim row As TELTANORSystem.Databases.PERPAY.DISTRICT = CType(de.Value, TELTANORSystem.Databases.PERPAY.DISTRICT)

            ' Rows whose number text is empty are skipped.
            If row.No.ToString <> "" Then
                ' A duplicate number makes Add throw, and the exception is swallowed, so the first
                ' name loaded for a number is kept.
                Try
                    _DistrictHash.Add(row.No.ToString, row.Name.ToString)
                Catch ex As Exception

                End Try
            End If
        Next

        If _IsLoadingAll = True Then
            UpdateVolDedInfoHash()
        Else
            RaiseEvent NotifyDistrictsUpdated()
        End If
    End Sub

    '** Protected Internal Method **
    Protected Friend Sub UpdateVolDedInfoHash()

        ' The handler is attached before the request, so a notification raised during
        ' GetIDtoNameHash still reaches ProcessVolDedInfoHash.
        AddHandler _VolDedInfo.NotifyIDtoNameUpdated, AddressOf ProcessVolDedInfoHash
        _VolDedInfo.GetIDtoNameHash(_MySocketProxy)

    End Sub

#End Region

#Region " Private Methods "

    '** Private Method **
    Private Sub ProcessVolDedInfoHash()

        ' Detaching here means each UpdateVolDedInfoHash call leaves no handler behind.
        RemoveHandler _VolDedInfo.NotifyIDtoNameUpdated, AddressOf ProcessVolDedInfoHash

        ' This replaces the table, so references taken earlier from VolDedInfo still see the old
        ' one.
        _VolDedInfoHash = _VolDedInfo.IDtoNameHash
        _HasVolDedInfo = True

        If _IsLoadingAll = True Then
            _IsLoadingAll = False
            RaiseEvent NotifyAllHashesUpdated()
        Else
            RaiseEvent NotifyVolDedInfoUpdated()
        End If

    End Sub

#End Region

End Class
