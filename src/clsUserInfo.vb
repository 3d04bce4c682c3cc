''' <summary>
''' A profile read by property name through GetData. Many read-only members exist only to give one
''' stored value in another shape: joined, zero-padded, shifted by one, or converted to hiragana.
''' </summary>
Public Class clsUserInfo


    ''' <summary>
    ''' Integer fields start at 0 and String fields start at Nothing until a setter runs. The
    ''' derived read-only members below are written to cope with those defaults: VB's &amp; operator
    ''' and StringBuilder.Append both add nothing for a Nothing string.
    ''' </summary>
    Private mintUserType As Integer
    Private mstrCompanyName As String
    Private mstrCompanyKana As String
    Private mstrFirstName As String
    Private mstrLastName As String
    Private mstrFirstKana As String
    Private mstrLastKana As String
    Private mintSex As Integer
    Private mintBirth_Year As Integer
    Private mintBirth_Month As Integer
    Private mintBirth_Day As Integer
    Private mstrZip1 As String
    Private mstrZip2 As String
    Private mstrPref_Name As String
    Private mintPref_No As Integer
    Private mstrAddress1 As String
    Private mstrAddress2 As String
    Private mstrAddress3 As String
    Private mstrTel1 As String
    Private mstrTel2 As String
    Private mstrTel3 As String
    Private mstrMail As String
    Private mstrBankName As String
    Private mstrBranchName As String
    Private mstrBranchKana As String
    ''' <summary>
    ''' This account type code feeds KouzaTypeName, KouzaTypeReverse and the PlusOne variants. Only
    ''' 0 and 1 are told apart. KouzaTypeName treats any other code like 0, while KouzaTypeReverse
    ''' treats it like 1.
    ''' </summary>
    Private mintKouzaType As Integer
    Private mstrKouzaNo As String
    Private mstrKouzaName As String
    Private mstrKouzaKana As String
    Private mstrLoginID As String
    Private mstrSiteName As String
    Private mstrSiteKana As String
    Private mstrSiteURL As String
    Private mstrSiteInfo As String
    ''' <summary>
    ''' The password is held as plain text in memory. Setting ProtectedPassword decrypts into this
    ''' field, and reading ProtectedPassword encrypts from it.
    ''' </summary>
    Private mstrPassword As String
    Private mintPV As Integer

    ''' <summary>
    ''' Property names are matched case-sensitively. An unknown name, or a getter that throws, gives
    ''' Nothing rather than an error.
    ''' </summary>
    Public Function GetData(ByVal pPropertyName As String) As Object
        ' Res stays Nothing unless both the lookup and the read succeed. So a Nothing result can
        ' mean an unknown name, a getter that threw, or a String property that simply holds
        ' Nothing. Callers cannot tell these cases apart.
        Dim Res As Object = Nothing
        Try
            Dim pi As System.Reflection.PropertyInfo
            Dim t As Type = Me.GetType()

            ' GetProperty finds any public property, including the derived read-only ones,
            ' Password and ProtectedPassword. A Nothing name makes GetProperty throw
            ' ArgumentNullException, which the Catch absorbs.
            pi = t.GetProperty(pPropertyName)

            If Not IsNothing(pi) Then
                ' No property here takes parameters, so the index argument is Nothing. Integer
                ' values come back boxed as Object. An exception inside a getter arrives wrapped
                ' in TargetInvocationException and is swallowed by the empty Catch.
                Res = pi.GetValue(Me, Nothing)
            End If
        Catch ex As Exception

        End Try

        Return Res
    End Function


    ''' <summary>
    ''' Zero, One and JP let GetData return fixed values by name, in the same way as profile fields.
    ''' </summary>
    Public ReadOnly Property Zero As Integer
        Get
            Return 0
        End Get
    End Property

    Public ReadOnly Property One As Integer
        Get
            Return 1
        End Get
    End Property

    Public ReadOnly Property JP As String
        Get
            Return "JP"
        End Get
    End Property

    Public Property UserType() As Integer
        Get
            Return mintUserType
        End Get
        Set(ByVal value As Integer)
            mintUserType = value
        End Set
    End Property

    Public Property LoginID() As String
        Get
            Return mstrLoginID
        End Get
        Set(ByVal value As String)
            mstrLoginID = value
        End Set
    End Property

    Public Property CompanyName() As String
        Get
            Return mstrCompanyName
        End Get
        Set(ByVal value As String)
            mstrCompanyName = value
        End Set
    End Property

    Public Property CompanyKana() As String
        Get
            Return mstrCompanyKana
        End Get
        Set(ByVal value As String)
            mstrCompanyKana = value
        End Set
    End Property

    Public Property FirstName() As String
        Get
            Return mstrFirstName
        End Get
        Set(ByVal value As String)
            mstrFirstName = value
        End Set
    End Property

    Public Property LastName() As String
        Get
            Return mstrLastName
        End Get
        Set(ByVal value As String)
            mstrLastName = value
        End Set
    End Property

    Public Property FirstKana() As String
        Get
            Return mstrFirstKana
        End Get
        Set(ByVal value As String)
            mstrFirstKana = value
        End Set
    End Property

    Public Property LastKana() As String
        Get
            Return mstrLastKana
        End Get
        Set(ByVal value As String)
            mstrLastKana = value
        End Set
    End Property

    Public Property Sex() As Integer
        Get
            Return mintSex
        End Get
        Set(ByVal value As Integer)
            mintSex = value
        End Set
    End Property

    Public Property Birth_Year() As Integer
        Get
            Return mintBirth_Year
        End Get
        Set(ByVal value As Integer)
            mintBirth_Year = value
        End Set
    End Property

    Public Property Birth_Month() As Integer
        Get
            Return mintBirth_Month
        End Get
        Set(ByVal value As Integer)
            mintBirth_Month = value
        End Set
    End Property

    Public Property Birth_Day() As Integer
        Get
            Return mintBirth_Day
        End Get
        Set(ByVal value As Integer)
            mintBirth_Day = value
        End Set
    End Property

    Public Property Zip1() As String
        Get
            Return mstrZip1
        End Get
        Set(ByVal value As String)
            mstrZip1 = value
        End Set
    End Property
    Public Property Zip2() As String
        Get
            Return mstrZip2
        End Get
        Set(ByVal value As String)
            mstrZip2 = value
        End Set
    End Property

    Public Property Pref_Name() As String
        Get
            Return mstrPref_Name
        End Get
        Set(ByVal value As String)
            mstrPref_Name = value
        End Set
    End Property

    Public Property Pref_No() As Integer
        Get
            Return mintPref_No
        End Get
        Set(ByVal value As Integer)
            mintPref_No = value
        End Set
    End Property

    Public Property Address1() As String
        Get
            Return mstrAddress1
        End Get
        Set(ByVal value As String)
            mstrAddress1 = value
        End Set
    End Property

    Public Property Address2() As String
        Get
            Return mstrAddress2
        End Get
        Set(ByVal value As String)
            mstrAddress2 = value
        End Set
    End Property
    Public Property Address3() As String
        Get
            Return mstrAddress3
        End Get
        Set(ByVal value As String)
            mstrAddress3 = value
        End Set
    End Property

    Public Property Tel1() As String
        Get
            Return mstrTel1
        End Get
        Set(ByVal value As String)
            mstrTel1 = value
        End Set
    End Property
    Public Property Tel2() As String
        Get
            Return mstrTel2
        End Get
        Set(ByVal value As String)
            mstrTel2 = value
        End Set
    End Property
    Public Property Tel3() As String
        Get
            Return mstrTel3
        End Get
        Set(ByVal value As String)
            mstrTel3 = value
        End Set
    End Property

    Public Property Mail() As String
        Get
            Return mstrMail
        End Get
        Set(ByVal value As String)
            mstrMail = value
        End Set
    End Property
    Public Property SiteName() As String
        Get
            Return mstrSiteName
        End Get
        Set(ByVal value As String)
            mstrSiteName = value
        End Set
    End Property

    Public Property SiteKana() As String
        Get
            Return mstrSiteKana
        End Get
        Set(ByVal value As String)
            mstrSiteKana = value
        End Set
    End Property
    Public Property SiteURL() As String
        Get
            Return mstrSiteURL
        End Get
        Set(ByVal value As String)
            mstrSiteURL = value
        End Set
    End Property
    Public Property SiteInfo() As String
        Get
            Return mstrSiteInfo
        End Get
        Set(ByVal value As String)
            mstrSiteInfo = value
        End Set
    End Property
    ''' <summary>
    ''' userinfo.xml keeps the password only as ProtectedPassword; a file that still holds it in
    ''' plain text is read as before.
    ''' </summary>
    Public Property Password() As String
        Get
            Return mstrPassword
        End Get
        Set(ByVal value As String)
            mstrPassword = value
        End Set
    End Property
    ''' <summary>
    ''' Serializers that follow the ShouldSerialize naming pattern, such as XmlSerializer, leave
    ''' Password out of their output when this returns False, so only ProtectedPassword is written.
    ''' The pattern affects writing only, so a Password value found while reading still reaches the
    ''' setter.
    ''' </summary>
    Public Function ShouldSerializePassword() As Boolean
        Return False
    End Function
    ''' <summary>
    ''' The password encrypted for the current Windows user (DPAPI), in Base64.
    ''' </summary>
    Public Property ProtectedPassword() As String
        Get
            ' Passing Nothing straight through keeps Encoding.GetBytes from being called with
            ' Nothing, which would throw ArgumentNullException.
            If IsNothing(mstrPassword) Then Return Nothing
            ' The UTF-8 bytes are encrypted with no extra entropy under the CurrentUser scope, so
            ' only the same Windows user account can decrypt the result. Base64 turns the
            ' encrypted bytes into storable text. Reading this through GetData returns the
            ' encrypted form, not the password.
            Return Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect( _
                System.Text.Encoding.UTF8.GetBytes(mstrPassword), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
        End Get
        Set(ByVal value As String)
            ' This reverses the getter step by step: Base64 to bytes, Unprotect under the same
            ' user scope, then UTF-8 back to text. A Nothing value throws ArgumentNullException,
            ' malformed Base64 throws FormatException, and data protected by another user throws
            ' CryptographicException. In each case mstrPassword keeps its old value, because the
            ' assignment never runs.
            mstrPassword = System.Text.Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect( _
                Convert.FromBase64String(value), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
        End Set
    End Property
    Public Property PV() As Integer
        Get
            Return mintPV
        End Get
        Set(ByVal value As Integer)
            mintPV = value
        End Set
    End Property
    ''' <summary>
    ''' PV times 30. For example, PV 100 gives 3000.
    ''' </summary>
    Public ReadOnly Property PV_Month() As Integer
        Get
            ' The multiplication uses Integer arithmetic. Any PV above 71,582,788 pushes the
            ' product past Integer.MaxValue, which throws OverflowException under VB's default
            ' overflow checking. Read through GetData, that case comes back as Nothing.
            Return mintPV * 30
        End Get
    End Property

    Public Property BankName() As String
        Get
            Return mstrBankName
        End Get
        Set(ByVal value As String)
            mstrBankName = value
        End Set
    End Property

    Public Property BranchName() As String
        Get
            Return mstrBranchName
        End Get
        Set(ByVal value As String)
            mstrBranchName = value
        End Set
    End Property
    Public Property BranchKana() As String
        Get
            Return mstrBranchKana
        End Get
        Set(ByVal value As String)
            mstrBranchKana = value
        End Set
    End Property
    Public Property KouzaType() As Integer
        Get
            Return mintKouzaType
        End Get
        Set(ByVal value As Integer)
            mintKouzaType = value
        End Set
    End Property
    ''' <summary>
    ''' Stored 0 becomes 1, and any other stored value becomes 0. So 1 gives 0, and 2 also gives 0.
    ''' </summary>
    Public ReadOnly Property KouzaTypeReverse() As Integer
        Get
            Select Case mintKouzaType
                Case 0
                    Return 1
                Case Else
                    Return 0
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Stored 0 gives 2, and stored 1 gives 1.
    ''' </summary>
    Public ReadOnly Property KouzaTypeReversePlusOne() As Integer
        Get
            ' This builds on KouzaTypeReverse rather than on the field. So every nonzero stored
            ' code, including 2 or a negative number, gives 1 here.
            Return KouzaTypeReverse + 1
        End Get
    End Property
    ''' <summary>
    ''' Any value other than 1 falls back to 普通, the same text as 0.
    ''' </summary>
    Public ReadOnly Property KouzaTypeName() As String
        Get
            ' The grouping here is the opposite of KouzaTypeReverse. A stored 2 gives 普通 here, yet
            ' KouzaTypeReverse returns 0 for it, the same value that 当座 gets.
            Select Case mintKouzaType
                Case 0
                    Return "普通"
                Case 1
                    Return "当座"
                Case Else
                    Return "普通"
            End Select
        End Get
    End Property
    Public Property KouzaNo() As String
        Get
            Return mstrKouzaNo
        End Get
        Set(ByVal value As String)
            mstrKouzaNo = value
        End Set
    End Property
    Public Property KouzaName() As String
        Get
            Return mstrKouzaName
        End Get
        Set(ByVal value As String)
            mstrKouzaName = value
        End Set
    End Property

    Public Property KouzaKana() As String
        Get
            Return mstrKouzaKana
        End Get
        Set(ByVal value As String)
            mstrKouzaKana = value
        End Set
    End Property

    Public ReadOnly Property UserTypeReverse() As Integer
        Get
            ' Only an exact match with eUserType.PersonUser gives 1, and every other stored code
            ' gives 0. UserTypePlusOne, by contrast, shifts the raw code without comparing it.
            If mintUserType = eUserType.PersonUser Then
                Return 1
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Family name first, with no separator. Last "A" and First "B" give "AB".
    ''' </summary>
    Public ReadOnly Property FullName() As String
        Get
            ' VB's & operator treats a Nothing part as empty. A missing first name therefore still
            ' yields the last name alone, and with both names missing the result has no text.
            Return mstrLastName & mstrFirstName
        End Get
    End Property

    ''' <summary>
    ''' Same order as FullName: last kana, then first kana, with no separator.
    ''' </summary>
    Public ReadOnly Property FullKana() As String
        Get
            Return mstrLastKana & mstrFirstKana
        End Get
    End Property

    ''' <summary>
    ''' Prefecture, Address1 and Address2 are joined with no separators. A full-width space is added
    ''' before Address3 only when Address3 has text, so there is no trailing space otherwise.
    ''' </summary>
    Public ReadOnly Property FullAddress() As String
        Get
            Dim ret As New System.Text.StringBuilder

            With ret
                .Append(mstrPref_Name)
                .Append(mstrAddress1)
                .Append(mstrAddress2)
                ' AndAlso checks for Nothing first, so Length is never read on a Nothing Address3.
                ' For example, prefecture "P", Address1 "A", Address2 "B" and Address3 "C" give
                ' "PAB" followed by the full-width space and "C".
                If Not IsNothing(mstrAddress3) AndAlso mstrAddress3.Length > 0 Then
                    .Append("　")
                    .Append(mstrAddress3)
                End If
            End With
            Return ret.ToString
        End Get
    End Property
    ''' <summary>
    ''' Address3 is left out as well, not only Address2.
    ''' </summary>
    Public ReadOnly Property FullAddressWithoutAddress2() As String
        Get
            Dim ret As New System.Text.StringBuilder

            With ret
                .Append(mstrPref_Name)
                .Append(mstrAddress1)
            End With
            Return ret.ToString
        End Get
    End Property

    ''' <summary>
    ''' Prefecture followed by Address1 and Address2. This equals Address01 with Address2 appended.
    ''' </summary>
    Public ReadOnly Property Address012() As String
        Get
            Dim ret As New System.Text.StringBuilder

            With ret
                .Append(mstrPref_Name)
                ' This reuses Address12 instead of reading the two fields, so any change to
                ' Address12 also changes this result.
                .Append(Address12)
            End With
            Return ret.ToString
        End Get
    End Property

    Public ReadOnly Property Address01() As String
        Get
            Dim ret As New System.Text.StringBuilder

            With ret
                .Append(mstrPref_Name)
                ' This reads the Address1 property, which returns the same field as mstrAddress1.
                ' The result therefore always matches FullAddressWithoutAddress2.
                .Append(Address1)
            End With
            Return ret.ToString
        End Get
    End Property

    Public ReadOnly Property Address12() As String
        Get
            Dim ret As New System.Text.StringBuilder

            With ret
                .Append(mstrAddress1)
                .Append(mstrAddress2)
            End With
            Return ret.ToString
        End Get
    End Property

    ''' <summary>
    ''' No separator. A field that is Nothing adds nothing to the result.
    ''' </summary>
    Public ReadOnly Property Address23() As String
        Get
            Dim ret As New System.Text.StringBuilder

            With ret
                .Append(mstrAddress2)
                .Append(mstrAddress3)
            End With
            Return ret.ToString
        End Get
    End Property

    ''' <summary>
    ''' Both hyphens are always written, so empty parts give "--". "03", "1234" and "5678" give
    ''' "03-1234-5678".
    ''' </summary>
    Public ReadOnly Property FullTel() As String
        Get
            Dim ret As New System.Text.StringBuilder

            With ret
                .Append(mstrTel1)
                .Append("-")
                .Append(mstrTel2)
                .Append("-")
                .Append(mstrTel3)
            End With
            Return ret.ToString
        End Get
    End Property
    ''' <summary>
    ''' The same three parts as FullTel without hyphens, giving "0312345678".
    ''' </summary>
    Public ReadOnly Property FullTel_NumOnly() As String
        Get
            Dim ret As New System.Text.StringBuilder

            With ret
                .Append(mstrTel1)
                .Append(mstrTel2)
                .Append(mstrTel3)
            End With
            Return ret.ToString
        End Get
    End Property

    ''' <summary>
    ''' "123" and "4567" give "123-4567". FullZip7 gives "1234567".
    ''' </summary>
    Public ReadOnly Property FullZip() As String
        Get

            Dim ret As New System.Text.StringBuilder

            With ret
                ' Nothing parts add nothing, so an unset zip code gives just "-" here, while
                ' FullZip7 gives no characters at all.
                .Append(mstrZip1)
                .Append("-")
                .Append(mstrZip2)
            End With
            Return ret.ToString
        End Get
    End Property

    Public ReadOnly Property FullZip7() As String
        Get

            Dim ret As New System.Text.StringBuilder

            With ret
                .Append(mstrZip1)
                .Append(mstrZip2)
            End With
            Return ret.ToString
        End Get
    End Property

    ''' <summary>
    ''' Katakana becomes hiragana, so "カナ" becomes "かな".
    ''' </summary>
    Public ReadOnly Property LastHiragana() As String
        Get
            ' The conversion is done by VB's StrConv with VbStrConv.Hiragana. FirstHiragana,
            ' KouzaHiragana and SiteHiragana below apply the same call, each to its own kana
            ' field.
            Return StrConv(mstrLastKana, VbStrConv.Hiragana)
        End Get
    End Property
    Public ReadOnly Property FirstHiragana() As String
        Get
            Return StrConv(mstrFirstKana, VbStrConv.Hiragana)
        End Get
    End Property
    Public ReadOnly Property KouzaHiragana() As String
        Get
            Return StrConv(mstrKouzaKana, VbStrConv.Hiragana)
        End Get
    End Property

    Public ReadOnly Property SiteHiragana() As String
        Get
            Return StrConv(mstrSiteKana, VbStrConv.Hiragana)
        End Get
    End Property

    Public ReadOnly Property SiteURLWithoutHTTP() As String
        Get
            Return If(mstrSiteURL, "").Replace("http://", "")
        End Get
    End Property

    ''' <summary>
    ''' These PlusOne members shift zero-based codes to one-based values: 0 becomes 1 and 1 becomes
    ''' 2.
    ''' </summary>
    Public ReadOnly Property KouzaTypePlusOne() As Integer
        Get
            Return mintKouzaType + 1
        End Get
    End Property

    Public ReadOnly Property SexPlusOne() As Integer
        Get
            ' Like KouzaTypePlusOne and UserTypePlusOne, this adds 1 to the raw stored code with
            ' no range check. It differs from KouzaTypeReversePlusOne, which flips the code before
            ' adding.
            Return mintSex + 1
        End Get
    End Property

    Public ReadOnly Property UserTypePlusOne() As Integer
        Get
            Return mintUserType + 1
        End Get
    End Property

    ''' <summary>
    ''' Pads to two digits: 7 gives "07", and 13 stays "13".
    ''' </summary>
    Public ReadOnly Property Pref_NoFix() As String
        Get
            ' An unset Pref_No gives "00". The format pads but never truncates, so 100 gives
            ' "100".
            Return Format(mintPref_No, "00")
        End Get
    End Property
    Public ReadOnly Property Birth_MonthFix() As String
        Get
            Return Format(mintBirth_Month, "00")
        End Get
    End Property
    Public ReadOnly Property Birth_DayFix() As String
        Get
            Return Format(mintBirth_Day, "00")
        End Get
    End Property
    ''' <summary>
    ''' The year is written as stored, while month and day are padded. Month 4 and day 5 give
    ''' "-04-05" after the year.
    ''' </summary>
    Public ReadOnly Property FullBirth1() As String
        Get
            Dim ret As New System.Text.StringBuilder
            With ret
                ' Integer.ToString adds no padding or group separators. An unset birth date
                ' therefore gives "0-00-00". Month and day are not checked for validity, so a
                ' stored month of 13 appears as "13".
                .Append(mintBirth_Year.ToString)
                .Append("-")
                .Append(Birth_MonthFix)
                .Append("-")
                .Append(Birth_DayFix)
            End With
            Return ret.ToString
        End Get
    End Property

End Class
