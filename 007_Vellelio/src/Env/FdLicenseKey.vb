Namespace Env
Public Class FdLicenseKey

#Region "Constants"

    ' Gestione separatori
    Private Const ItemSeparator As Char = "-"c

    Private Const UsersKey As String = "USERS"
    Private Const DateExpirationKey As String = "DATE"

    Public Const UsersUnlimited As Integer = 0
    Public Const DateExpirationNever As Date = Nothing

#End Region

#Region "Methods"

    ''' <summary>
    ''' The key is three numbers joined by "-": users, expiry and name. Each is offset by GetKey
    ''' values, so decoding needs the same productID and name.
    ''' </summary>
    Public Shared Function GenerateLicenseKey(ByVal productID As Integer, ByVal users As Integer, ByVal dateExpiration As Date, _
                                              ByVal name As String) As String

        Dim keyUsers As Long = GetKey(productID, UsersKey)
        ' Stores users as a multiple of the users key, so GetLicenseUsers can subtract the offsets
        ' and divide. For example, with a users key of 500, a name key of 137 and 3 users, the
        ' first part is 500 + 1500 + 137 = 2137. Zero users means unlimited.
        keyUsers += users * GetKey(productID, UsersKey)
        keyUsers += GetKey(productID, name)

        Dim keyDateExpiration As Long = GetKey(productID, DateExpirationKey)
        ' Packs the date as a number whose zero-padded digits read ddmmyyyy. Day 5 and month 3
        ' give 5030000 plus the four-digit year. DateExpirationNever (day 1, month 1, year 1)
        ' packs to 1010001.
        keyDateExpiration += dateExpiration.Day * 1000000
        keyDateExpiration += dateExpiration.Month * 10000
        keyDateExpiration += dateExpiration.Year
        keyDateExpiration += GetKey(productID, name)

        ' CheckLicenseKey later compares this third part, minus the name key, against the name's
        ' hash.
        Dim keyName As Long = GetKey(productID, name) + Math.Abs(name.GetHashCode)

        Return keyUsers.ToString & ItemSeparator & keyDateExpiration.ToString & ItemSeparator & keyName.ToString

    End Function

    Public Shared Function IsLicenseUnlimited(ByVal key As String, ByVal productID As Integer, ByVal name As String) As Boolean
        Return GetLicenseUsers(key, productID, name) = 0
    End Function

    Public Shared Function IsLicenseNeverExpires(ByVal key As String, ByVal productID As Integer, ByVal name As String) As Boolean
        Return GetLicenseDateExpiration(key, productID, name) = Nothing
    End Function

    Public Shared Function GetLicenseUsers(ByVal key As String, ByVal productID As Integer, ByVal name As String) As Integer

        Dim keyUsers As Long = CLng(key.Split(ItemSeparator)(0))
        keyUsers -= GetKey(productID, name)
        keyUsers -= GetKey(productID, UsersKey)

        ' "/" divides as floating point and CInt rounds the result. An exact multiple, as produced
        ' by GenerateLicenseKey, gives the stored count back.
        Return CInt(keyUsers / GetKey(productID, UsersKey))

    End Function

    Public Shared Function GetLicenseDateExpiration(ByVal key As String, ByVal productID As Integer, ByVal name As String) As Date

        ' Expects a key already accepted by CheckLicenseKey. Otherwise the index or CLng can
        ' throw.
        Dim keyDateExpiration As Long = CLng(key.Split(ItemSeparator)(1))
        keyDateExpiration -= GetKey(productID, DateExpirationKey)
        keyDateExpiration -= GetKey(productID, name)

        Dim stringDateExpiration As String = CStr(keyDateExpiration)
        ' Padding restores a leading zero for days below 10, so 5030000 plus the year becomes
        ' "0503" followed by the year.
        stringDateExpiration = stringDateExpiration.PadLeft(8, CChar("0"))

        Dim day As Integer = CInt(stringDateExpiration.Substring(0, 2))
        Dim month As Integer = CInt(stringDateExpiration.Substring(2, 2))
        Dim year As Integer = CInt(stringDateExpiration.Substring(4, 4))

        ' The day 1, month 1, year 1 pattern is the packed form of DateExpirationNever. It maps
        ' back to Nothing so IsLicenseNeverExpires can compare against it.
        If day = 1 And month = 1 And year = 1 Then
            Return Nothing
        Else
            Return DateSerial(year, month, day)
        End If

    End Function

    Public Shared Function CheckLicenseKey(ByVal key As String, ByVal productID As Integer, ByVal name As String) As Boolean

        Dim defaultItemIndex As Integer
        ' Any character other than a digit or "-" rejects the key. Counting separators here lets
        ' the check below require exactly three parts.
        For Each itemCharacter As Char In key
            If Not Char.IsDigit(itemCharacter) Then
                If itemCharacter = ItemSeparator Then
                    defaultItemIndex += 1
                Else
                    Return False
                End If
            End If
        Next

        If defaultItemIndex <> 2 Then Return False

        Dim keyName As Long = CLng(key.Split(ItemSeparator)(2)) - GetKey(productID, name)

        Return Math.Abs(name.GetHashCode) = keyName

    End Function

    ''' <summary>
    ''' Adds each character's Asc code plus its position to productID. For example, GetKey(5, "AB")
    ''' = 5 + (65 + 0) + (66 + 1) = 137. An empty value returns productID itself.
    ''' </summary>
    Private Shared Function GetKey(ByVal productID As Integer, ByVal value As String) As Long

        Dim key As Long = productID

        Dim item As Integer
        For Each itemCharacter As Char In value
            key += Asc(itemCharacter) + item
            item += 1
        Next

        Return key

    End Function

#End Region

End Class
End Namespace
