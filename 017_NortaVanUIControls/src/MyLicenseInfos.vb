' Shows one feature's title, logo and description in a user control. Each value is looked up in
' its own resource set, using the feature enum's name as the key. Assign must run to fill the
' controls. It hands the feature to three lookup functions, and each reads from a ResourceManager
' that is created on first use and then kept in a field. The activate button's click handler
' forwards to ActivateViaWeb.
Imports DevExpress.XtraEditors
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Properties
Public Class MyLicenseInfos
    Inherits oXtraUserControl

    Private _App As Core.General.Apps
    Private _Feature As Core.General.Feature

    ''' <summary>
    ''' Each stays Nothing until its matching property first runs, and is then reused for the life
    ''' of the control.
    ''' </summary>
    Private _Captions As System.Resources.ResourceManager
    Private _Images As System.Resources.ResourceManager
    Private _Descriptions As System.Resources.ResourceManager


    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Feature.ToString yields the enum member name, which is the key in every resource set, so a
    ''' member named X reads key "X" for title, logo and description alike.
    ''' </summary>
    Public Sub Assign(ByVal App As Core.General.Apps, ByVal Feature As Core.General.Feature)
        _App = App
        _Feature = Feature

        dx_sli_Title.Text = GetCaption(Feature)
        dx_pic_Logo.Image = GetImage(Feature)
        dx_sli_Description.Text = GetDescription(Feature)

    End Sub

    Private ReadOnly Property License() As Object
        Get
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property Captions() As System.Resources.ResourceManager
        Get
            ' Object.Equals with Nothing is true only while the field is unset, so the manager is
            ' built once per control instance.
            If Object.Equals(_Captions, Nothing) = True Then
                Dim scn As String = "NortaVan.Core.Resources.Features"
                ' A wrong base name fails only at lookup time, when GetString or GetObject throws
                ' MissingManifestResourceException.
                _Captions = New System.Resources.ResourceManager(scn, UiHelper.Resources.ResourceAssembly)
            End If
            Return _Captions
        End Get
    End Property

    Private ReadOnly Property Images() As System.Resources.ResourceManager
        Get
            If Object.Equals(_Images, Nothing) = True Then
                Dim scn As String = "NortaVan.Core.Resources.FeaturesImages"
                _Images = New System.Resources.ResourceManager(scn, UiHelper.Resources.ResourceAssembly)
            End If
            Return _Images
        End Get
    End Property

    Private ReadOnly Property Descriptions() As System.Resources.ResourceManager
        Get
            If Object.Equals(_Descriptions, Nothing) = True Then
                Dim scn As String = "NortaVan.Core.Resources.FeaturesDescriptions"
                _Descriptions = New System.Resources.ResourceManager(scn, UiHelper.Resources.ResourceAssembly)
            End If
            Return _Descriptions
        End Get
    End Property

    Private Function GetCaption(ByVal i As Core.General.Feature) As String
        Dim _caption As String = ""
        If Not Object.Equals(Captions, Nothing) Then
            ' GetString returns Nothing for an absent key, so the "" default holds only when no
            ' manager exists.
            _caption = Captions.GetString(i.ToString)
        End If
        Return _caption
    End Function

    Private Function GetImage(ByVal i As Core.General.Feature) As Image
        Dim _image As Image = Nothing
        If Not Object.Equals(Images, Nothing) Then
            _image = Images.GetObject(i.ToString)
        End If
        Return _image
    End Function

    Private Function GetDescription(ByVal i As Core.General.Feature) As String
        ' Unlike the caption, the description defaults to Nothing.
        Dim _description As String = Nothing
        If Not Object.Equals(Descriptions, Nothing) Then
            _description = Descriptions.GetString(i.ToString)
        End If
        Return _description
    End Function

    Private Sub dx_sb_Activate_Click(sender As Object, e As EventArgs) Handles dx_sb_Activate.Click
        ActivateViaWeb()
    End Sub

    Private Sub ActivateViaWeb()
    End Sub
End Class
