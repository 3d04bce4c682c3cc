Option Strict On

''' <summary>
''' One partner site: its name, its address, the key text that picks it out of a page address, and
''' nine field lists. The lists are split by data source (person, company, common) and by control
''' kind (text, combo, radio).
''' </summary>
Public Class clsAffiliateDef

    Private mstrKeyString As String

    Private mstrSiteName As String
    Private mstrSiteURL As String

    Private mdicPersonTextData As New List(Of InputInfo)
    Private mdicPersonComboData As New List(Of InputInfo)
    Private mdicPersonRadioData As New List(Of InputInfo)
    Private mdicCompanyTextData As New List(Of InputInfo)
    Private mdicCompanyComboData As New List(Of InputInfo)
    Private mdicCompanyRadioData As New List(Of InputInfo)

    Private mdicCommonTextData As New List(Of InputInfo)
    Private mdicCommonComboData As New List(Of InputInfo)
    Private mdicCommonRadioData As New List(Of InputInfo)


#Region "data set"
    
    ''' <summary>
    ''' Each call appends one field-to-property pair. Duplicates are not checked, and entries stay
    ''' in the order added. The other eight Set methods follow the same pattern for their own list.
    ''' </summary>
    Public Sub SetPersonTextData(ByVal pName As String, ByVal pProperty As String)
        ' A structure value, so every call builds a separate entry, and the list stores its own
        ' copy.
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mdicPersonTextData.Add(Info)
    End Sub

    Public Sub SetPersonComboData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mdicPersonComboData.Add(Info)
    End Sub

    Public Sub SetPersonRadioData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mdicPersonRadioData.Add(Info)
    End Sub

    Public Sub SetCompanyTextData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mdicCompanyTextData.Add(Info)
    End Sub

    Public Sub SetCompanyComboData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mdicCompanyComboData.Add(Info)
    End Sub

    Public Sub SetCompanyRadioData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mdicCompanyRadioData.Add(Info)
    End Sub

    Public Sub SetCommonTextData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mdicCommonTextData.Add(Info)
    End Sub

    Public Sub SetCommonComboData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mdicCommonComboData.Add(Info)
    End Sub

    Public Sub SetCommonRadioData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mdicCommonRadioData.Add(Info)
    End Sub


#End Region


#Region "property"

    Public Property KeyString() As String
        Get
            Return mstrKeyString
        End Get
        Set(ByVal Value As String)
            mstrKeyString = Value
        End Set
    End Property

    Public Property SiteName() As String
        Get
            Return mstrSiteName
        End Get
        Set(ByVal Value As String)
            mstrSiteName = Value
        End Set
    End Property

    Public Property SiteURL() As String
        Get
            Return mstrSiteURL
        End Get
        Set(ByVal Value As String)
            mstrSiteURL = Value
        End Set
    End Property

#Region "person"
    ''' <summary>
    ''' The getter returns the live list, so changes made through it change this definition. The
    ''' setter swaps in a new list. If Nothing is assigned, the matching Set method throws until a
    ''' list is set again. All nine list properties work this way.
    ''' </summary>
    Public Property PersonTextData() As List(Of InputInfo)
        Get
            Return mdicPersonTextData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mdicPersonTextData = value
        End Set
    End Property

    Public Property PersonComboData() As List(Of InputInfo)
        Get
            Return mdicPersonComboData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mdicPersonComboData = value
        End Set
    End Property

    Public Property PersonRadioData() As List(Of InputInfo)
        Get
            Return mdicPersonRadioData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mdicPersonRadioData = value
        End Set
    End Property
#End Region

#Region "company"
    Public Property CompanyTextData() As List(Of InputInfo)
        Get
            Return mdicCompanyTextData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mdicCompanyTextData = value
        End Set
    End Property

    Public Property CompanyComboData() As List(Of InputInfo)
        Get
            Return mdicCompanyComboData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mdicCompanyComboData = value
        End Set
    End Property

    Public Property CompanyRadioData() As List(Of InputInfo)
        Get
            Return mdicCompanyRadioData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mdicCompanyRadioData = value
        End Set
    End Property
#End Region

#Region "common"
    Public Property CommonTextData() As List(Of InputInfo)
        Get
            Return mdicCommonTextData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mdicCommonTextData = value
        End Set
    End Property

    Public Property CommonComboData() As List(Of InputInfo)
        Get
            Return mdicCommonComboData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mdicCommonComboData = value
        End Set
    End Property

    Public Property CommonRadioData() As List(Of InputInfo)
        Get
            Return mdicCommonRadioData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mdicCommonRadioData = value
        End Set
    End Property
#End Region

#End Region


#Region "structure"

    ''' <summary>
    ''' Links one form field name to the name of the data property whose value goes into that field.
    ''' </summary>
    Public Structure InputInfo
        Public FieldName As String
        Public DataProperty As String
    End Structure
#End Region
End Class
