''' <summary>
''' Base for data-entry dialogs; subclasses use objErrorProvider and objToolTip to mark and explain
''' input fields.
''' </summary>
Public Class IBaseInput

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Declarations"
    ''' <summary>
    ''' These stay Nothing or Color.Empty until their property is set, although the banner itself
    ''' shows placeholder text and white.
    ''' </summary>
    Private m_BannerTitle As String 'The BannerTitle property gets or sets the title of the banner.
    Private m_BannerDescription As String 'The BannerDescription property gets or sets the description text to be displayed on the banner
    Private m_BannerPicture As Image 'The BannerPicture property gets or sets the picture that is to be displayed on the banner.
    Private m_BannerColor As Color 'The BannerColor property gets or sets the background color of the banner.
#End Region
#Region "Properties"

    Public Property BannerTitle() As String 'The BannerTitle property gets or sets the title of the banner.
        Get
            Return m_BannerTitle
        End Get
        Set(ByVal Value As String)
            m_BannerTitle = Value
            ' The label is private, so subclasses can change the title only through this property.
            lblTitle.Text = m_BannerTitle
        End Set
    End Property

    Public Property BannerDescription() As String
        'The BannerDescription property gets or sets the description text to be displayed on the banner.
        Get
            Return m_BannerDescription
        End Get
        Set(ByVal Value As String)
            m_BannerDescription = Value
            lblDescription.Text = m_BannerDescription
        End Set
    End Property

    Public Property BannerPicture() As Image
        'The BannerPicture property gets or sets the picture that is to be displayed on the banner.
        Get
            Return m_BannerPicture
        End Get
        Set(ByVal Value As Image)
            m_BannerPicture = Value
            ' The picture is stretched to 48 by 48, and the previous image is not disposed here.
            picBannerPicture.Image = m_BannerPicture
        End Set
    End Property
    Public Property BannerColor() As Color
        'The BannerColor property gets or sets the background color of the banner.
        Get
            Return m_BannerColor
        End Get
        Set(ByVal Value As Color)
            m_BannerColor = Value
            panBanner.BackColor = m_BannerColor
        End Set
    End Property

#End Region

End Class
