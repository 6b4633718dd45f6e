' Keeps a two-level registry: clsVolValCS maps a string key to a clsVolValScrip, and each
' clsVolValScrip maps a UInteger token to a clsVolVal. Construction seeds the outer map with four
' fixed broker keys. ChkNCreateItem adds further keys without replacing existing ones. ToString
' walks the outer map and joins each inner MemDump, which in turn joins the ToString of every
' clsVolVal. Both classes also hold a private table keyed by broker order id, and Discard and
' Update remove entries from it under a lock. Exceptions in these paths go to ErrorLog instead of
' propagating.
Imports xHawkEyeStructures.Custom
Imports ClassLibrary

''' <summary>
''' Outer map from a string key to its clsVolValScrip; writes lock on the underlying Dictionary
''' while reads take no lock.
''' </summary>
Public Class clsVolValCS
    Inherits DictionaryBase
    ''' <summary>
    ''' VolVal records keyed by ULong broker order id; only Discard and Update touch this table.
    ''' </summary>
    Private m_htVolVal As Hashtable

    ''' <summary>
    ''' Get yields Nothing for an absent key, as the backing Hashtable does, while Set adds the key
    ''' or replaces its value.
    ''' </summary>
    Default Public Property Item(ByVal sKey As String) As clsVolValScrip
        Get
            Return Dictionary.Item(sKey)
        End Get
        Set(ByVal value As clsVolValScrip)
            SyncLock Dictionary
                Dictionary.Item(sKey) = value
            End SyncLock
        End Set
    End Property

    Public ReadOnly Property Keys() As ICollection
        Get
            Return Dictionary.Keys
        End Get
    End Property

    Public ReadOnly Property Values() As clsVolValScrip()
        Get
            ' The upper bound is Count - 1, so an empty map yields a zero-length array rather than
            ' failing; element order follows the map's enumeration order.
            Dim vVals(Dictionary.Count - 1) As clsVolValScrip
            Dictionary.Values.CopyTo(vVals, 0)
            Return vVals
        End Get
    End Property

    Public ReadOnly Property Contains(ByVal sKey As String) As Boolean
        Get
            Return Dictionary.Contains(sKey)
        End Get
    End Property
    Public Sub New()
        ' The four keys are added before m_htVolVal exists, which works because ChkNCreateItem
        ' touches only Dictionary and never the order table.
        ChkNCreateItem("BrokerCM")
        ChkNCreateItem("BrokerFO")
        ChkNCreateItem("BrokerComm")
        ChkNCreateItem("BrokerCurr")

        m_htVolVal = New Hashtable
    End Sub

    Public Sub Discard(ByVal BrokerOrdID As ULong)
        Try
            SyncLock m_htVolVal
                ' Removing an id that is not present does nothing, so repeated calls are harmless.
                If m_htVolVal.Contains(BrokerOrdID) Then
                    m_htVolVal.Remove(BrokerOrdID)
                End If
            End SyncLock
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Sub Update(ByVal BrokerOrdID As ULong)
        Try
            Dim stVol As VolVal = Nothing
            SyncLock m_htVolVal
                ' The record is copied out and removed inside the lock so the copy can be read
                ' after the lock is released; an unknown id leaves stVol at its default, with
                ' Token 0.
                If m_htVolVal.Contains(BrokerOrdID) Then
                    stVol = m_htVolVal.Item(BrokerOrdID)
                    m_htVolVal.Remove(BrokerOrdID)
                End If
            End SyncLock
            If Not stVol.Token = 0 Then

            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub

    'Will not overwrite in an earlier value
    Public Sub ChkNCreateItem(ByVal sKey As String)
        Try
            ' The presence check runs outside the lock, so if another thread adds the same key
            ' first, Add throws on the duplicate, the exception is only logged, and the earlier
            ' entry stays in place.
            If Not Contains(sKey) Then
                SyncLock Dictionary
                    Dictionary.Add(sKey, New clsVolValScrip(sKey))
                End SyncLock
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Overrides Function ToString() As String
        Try
            Dim sb As New Text.StringBuilder
            For Each dEnt As DictionaryEntry In Dictionary
                Dim s As String = CType(dEnt.Value, clsVolValScrip).MemDump
                ' Inner maps whose dump is empty add no line, so an empty result means no inner
                ' map produced any text.
                If s <> String.Empty Then
                    sb.AppendLine(s)
                End If
            Next
            Return sb.ToString
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return String.Empty
    End Function

#Region "Struct"
    ''' <summary>
    ''' Per-order record holding the quantity and value fields, the three code strings, the token,
    ''' the segment and the contract type.
    ''' </summary>
    Private Structure VolVal

        Public TransQty As Long
        Public TransVal As Double
        Public ClCd As String
        Public DlrCd As String
        Public BrCd As String
        Public Token As UInteger
        Public Seg As ExchSegment
        Public CPType As String
        Public ReadOnly Property isOption() As Boolean
            Get
                ' For example, a CPType of "PE" gives True, while "FUT" or Nothing gives False.
                If CPType = "CE" OrElse CPType = "CA" OrElse CPType = "PE" OrElse CPType = "PA" Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property
    End Structure

#End Region


End Class

''' <summary>
''' Inner map for one code, from a UInteger token to its clsVolVal, with its own order table handled
''' the same way as in the outer class.
''' </summary>
Public Class clsVolValScrip
    Inherits DictionaryBase
    Private m_Code As String
    Private m_htVolVal As Hashtable

    Public Sub New(ByVal sCode As String)
        m_Code = sCode
        m_htVolVal = New Hashtable
    End Sub

    Default Public Property Item(ByVal iToken As UInteger) As clsVolVal
        Get
            Return Dictionary.Item(iToken)
        End Get
        Set(ByVal value As clsVolVal)
            SyncLock Dictionary
                Dictionary.Item(iToken) = value
            End SyncLock
        End Set
    End Property

    Public ReadOnly Property Keys() As ICollection
        Get
            Return Dictionary.Keys
        End Get
    End Property

    Public ReadOnly Property Values() As clsVolVal()
        Get
            ' As in the outer class, an empty map gives a zero-length array.
            Dim vVals(Dictionary.Count - 1) As clsVolVal
            Dictionary.Values.CopyTo(vVals, 0)
            Return vVals
        End Get
    End Property

    Public ReadOnly Property Contains(ByVal iToken As UInteger) As Boolean
        Get
            Return Dictionary.Contains(iToken)
        End Get
    End Property

    Public Sub Discard(ByVal BrokerOrdID As ULong)
        Try
            SyncLock m_htVolVal
                If m_htVolVal.Contains(BrokerOrdID) Then
                    m_htVolVal.Remove(BrokerOrdID)
                End If
            End SyncLock
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Sub Update(ByVal BrokerOrdID As ULong)
        Try
            Dim stVol As VolVal = Nothing
            SyncLock m_htVolVal
                If m_htVolVal.Contains(BrokerOrdID) Then
                    ' Copy and removal happen together under the lock, so a given id is handed out
                    ' at most once.
                    stVol = m_htVolVal.Item(BrokerOrdID)
                    m_htVolVal.Remove(BrokerOrdID)
                End If
            End SyncLock
            If Not stVol.Token = 0 Then

            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub

    Public Function MemDump() As String
        Try
            Dim sb As New Text.StringBuilder
            For Each dEnt As DictionaryEntry In Dictionary
                ' Entries whose ToString is empty are skipped, so the result has one line per
                ' entry with text.
                Dim s As String = dEnt.Value.ToString
                If s <> String.Empty Then
                    sb.AppendLine(dEnt.Value.ToString)
                End If
            Next
            Return sb.ToString
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return String.Empty
    End Function

#Region "Struct"
    ''' <summary>
    ''' Same layout as the outer VolVal but without the three code strings.
    ''' </summary>
    Private Structure VolVal

        Public TransQty As Long
        Public TransVal As Double
        Public Token As UInteger
        Public Seg As ExchSegment
        Public CPType As String
        Public ReadOnly Property isOption() As Boolean
            Get
                If CPType = "CE" OrElse CPType = "CA" OrElse CPType = "PE" OrElse CPType = "PA" Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property
    End Structure

#End Region


End Class

''' <summary>
''' Declared here with no members, and it is the value type stored in each clsVolValScrip.
''' </summary>
Public Class clsVolVal

End Class
