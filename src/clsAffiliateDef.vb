' Describes one affiliate site: a key string used to recognise the site, its name and URL, and
' nine lists that pair a form field name with a data property name. The lists are split by person,
' company or common data and by text, combo or radio input. The Set methods append one pair to the
' matching list, and the list properties hand out or replace those same list objects, so both
' routes edit one shared state.
Option Strict On

Public Class clsAffiliateDef

    ''' <summary>
    ''' clsAffiliateDefList.GetAffiliateDef looks for this value as a substring of a page URL to
    ''' pick this definition.
    ''' </summary>
    Private mstrKeyString As String

    Private mstrSiteName As String
    Private mstrSiteURL As String

    ''' <summary>
    ''' Each list starts empty and keeps pairs in the order they were added; nothing stops the same
    ''' field name from being added twice.
    ''' </summary>
    Private mlstPersonTextData As New List(Of InputInfo)
    Private mlstPersonComboData As New List(Of InputInfo)
    Private mlstPersonRadioData As New List(Of InputInfo)
    Private mlstCompanyTextData As New List(Of InputInfo)
    Private mlstCompanyComboData As New List(Of InputInfo)
    Private mlstCompanyRadioData As New List(Of InputInfo)

    Private mlstCommonTextData As New List(Of InputInfo)
    Private mlstCommonComboData As New List(Of InputInfo)
    Private mlstCommonRadioData As New List(Of InputInfo)


#Region "data set"
    
    ''' <summary>
    ''' Builds a fresh InputInfo value and appends it. InputInfo is a structure, so the list stores
    ''' its own copy and later changes to the local cannot reach the stored entry. Every other Set
    ''' method below follows the same steps for its own list.
    ''' </summary>
    Public Sub SetPersonTextData(ByVal pName As String, ByVal pProperty As String)
        ' A structure needs no New, so both fields start as Nothing until they are assigned below.
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mlstPersonTextData.Add(Info)
    End Sub

    Public Sub SetPersonComboData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mlstPersonComboData.Add(Info)
    End Sub

    Public Sub SetPersonRadioData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mlstPersonRadioData.Add(Info)
    End Sub

    Public Sub SetCompanyTextData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mlstCompanyTextData.Add(Info)
    End Sub

    Public Sub SetCompanyComboData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mlstCompanyComboData.Add(Info)
    End Sub

    Public Sub SetCompanyRadioData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mlstCompanyRadioData.Add(Info)
    End Sub

    Public Sub SetCommonTextData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mlstCommonTextData.Add(Info)
    End Sub

    Public Sub SetCommonComboData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mlstCommonComboData.Add(Info)
    End Sub

    Public Sub SetCommonRadioData(ByVal pName As String, ByVal pProperty As String)
        Dim Info As InputInfo

        Info.FieldName = pName
        Info.DataProperty = pProperty

        mlstCommonRadioData.Add(Info)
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
    ''' The getter returns the live list, not a copy, so a caller that adds or clears items changes
    ''' this definition directly.
    ''' </summary>
    Public Property PersonTextData() As List(Of InputInfo)
        Get
            Return mlstPersonTextData
        End Get
        Set(ByVal value As List(Of InputInfo))
            ' Replacing the list drops every pair added so far; if Nothing is assigned, the next
            ' SetPersonTextData call throws a NullReferenceException on Add.
            mlstPersonTextData = value
        End Set
    End Property

    Public Property PersonComboData() As List(Of InputInfo)
        Get
            Return mlstPersonComboData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mlstPersonComboData = value
        End Set
    End Property

    Public Property PersonRadioData() As List(Of InputInfo)
        Get
            Return mlstPersonRadioData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mlstPersonRadioData = value
        End Set
    End Property
#End Region

#Region "company"
    ''' <summary>
    ''' The company and common list properties follow the same sharing and replacement rules as the
    ''' person ones.
    ''' </summary>
    Public Property CompanyTextData() As List(Of InputInfo)
        Get
            Return mlstCompanyTextData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mlstCompanyTextData = value
        End Set
    End Property

    Public Property CompanyComboData() As List(Of InputInfo)
        Get
            Return mlstCompanyComboData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mlstCompanyComboData = value
        End Set
    End Property

    Public Property CompanyRadioData() As List(Of InputInfo)
        Get
            Return mlstCompanyRadioData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mlstCompanyRadioData = value
        End Set
    End Property
#End Region

#Region "common"
    Public Property CommonTextData() As List(Of InputInfo)
        Get
            Return mlstCommonTextData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mlstCommonTextData = value
        End Set
    End Property

    Public Property CommonComboData() As List(Of InputInfo)
        Get
            Return mlstCommonComboData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mlstCommonComboData = value
        End Set
    End Property

    Public Property CommonRadioData() As List(Of InputInfo)
        Get
            Return mlstCommonRadioData
        End Get
        Set(ByVal value As List(Of InputInfo))
            mlstCommonRadioData = value
        End Set
    End Property
#End Region

#End Region


#Region "structure"

    ''' <summary>
    ''' Value type holding one field/property pair; reading an entry from a list yields a copy, so
    ''' changing a stored pair means writing the whole entry back.
    ''' </summary>
    Public Structure InputInfo
        Public FieldName As String
        Public DataProperty As String
    End Structure
#End Region
End Class
