''' <summary>
''' Base window that measures the time from construction to the Load event; LoadTime holds a value
''' only after Load has run.
''' </summary>
Public Class IBase

#Region "Declarations"
Private m_strLoadTime As String 'Stores the time taken (in seconds) by the form to show/'Load'
Private m_dtStartTime, m_dtStopTime As Date 'Stores the start and end time
Private m_tsElapsedTime As TimeSpan 'Stores the time elapsed between the start and end time

    Public Property LoadTime() As String
        'The LoadTime property returns a string (the 'value') that represents the time taken (in seconds) by the form to show/'Load'
        'NOTE: This property requires some initialization, read the class constructor to know more. 
        Get
            Return m_strLoadTime
        End Get
        Set(ByVal Value As String)
            m_strLoadTime = Value 'Initializes the LoadTime variable.
        End Set
    End Property

#End Region

#Region "Event Handlers"
    Private Sub Base_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This event handler is fired when the form is loaded.
        ' This event handler calculates the time taken by the form to 'Load'. The calculated time is then passed to the LoadTime property.
        m_dtStopTime = Now 'Records the end time, assuming the 'Loading' has ended. 
        m_tsElapsedTime = m_dtStopTime.Subtract(m_dtStartTime) 'Calculates the time between the start and end time
        ' Formatting uses the current culture, so 0.09 seconds gives "0.090" or "0,090"; this
        ' overwrites any earlier value, including the designer's.
        LoadTime = m_tsElapsedTime.TotalSeconds.ToString("0.000") 'Converts the elapsed time to seconds and formats it
    End Sub
#End Region

#Region "Start/End of Code"
    ''' <summary>
    ''' Timing starts after this InitializeComponent, so building the base controls is not counted,
    ''' while a derived form's InitializeComponent runs later and is counted.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        m_dtStartTime = Now
        'Records the start time, assuming that loading begins when the constructor of the form is called. 
        'This is not always true. 
    End Sub
#End Region

End Class
