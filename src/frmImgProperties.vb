''' <summary>
''' Dialog for editing an image element's height and width: the caller sets objImage, shows the
''' form, then reads UserCancelled, ResetImage and the size boxes after it hides. The buttons hide
''' instead of closing, so that state stays readable. Leaving either size box rounds it and, when
''' proportions are constrained, rescales the other box. Localization runs on Load, and its errors
''' are relayed as ConfigurationError.
''' </summary>
Friend Class frmImgProperties
    Inherits System.Windows.Forms.Form

#Region "Events"
    Public Event ConfigurationError(ByVal ErrSource As String, ByVal ErrDesc As String)
#End Region

#Region "New"
    Public Sub New(ByVal LanguageFile As String)
        MyBase.New()

        Me.InitializeComponent()

        If LanguageFile <> "" Then
            Dim loc As New localize
            AddHandler loc.ConfigurationError, Sub(errSource As String, errDesc As String)
                                                   RaiseEvent ConfigurationError(errSource, errDesc)
                                               End Sub
            ' Applied on Load, once the caller has had the chance to handle ConfigurationError.
            AddHandler Load, Sub() loc.ApplyLanguage(LanguageFile, Me)
        End If

    End Sub
#End Region

#Region "Private Variables"
    Private m_objImage As HtmlElement
    Private m_Cancelled As Boolean
    Private m_ResetImage As Boolean
#End Region

#Region "Public Properties"
    Public ReadOnly Property ResetImage() As Boolean
        Get
            Return m_ResetImage
        End Get
    End Property

    Public ReadOnly Property UserCancelled() As Boolean
        Get
            Return m_Cancelled
        End Get
    End Property

    Public Property objImage() As HtmlElement
        Get
            Return m_objImage
        End Get
        Set(ByVal Value As HtmlElement)
            m_objImage = Value
        End Set
    End Property
#End Region

#Region "Form Events"
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        m_Cancelled = True
        Me.Hide()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        m_Cancelled = False
        Me.Hide()
    End Sub

    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        txtHeight.Text = ""
        txtWidth.Text = ""
        ' Reset leaves m_Cancelled unchanged, so callers should check ResetImage as well as
        ' UserCancelled.
        m_ResetImage = True
        Me.Hide()
    End Sub

    Private Sub txtHeight_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHeight.Leave
        ' Val reads only the leading number, so "120.6px" becomes 121 and text that does not start
        ' with a number becomes 0.
        txtHeight.Text = Math.Round(Val(txtHeight.Text))

        If chkConstrainProportions.Checked Then
            ' Scales by the ratio of the Tag values. With a width Tag of 200 and a height Tag of
            ' 100, a height of 50 gives a width of 200*50/100 = 100.
            txtWidth.Text = Math.Round((txtWidth.Tag * txtHeight.Text) / txtHeight.Tag)
        End If

    End Sub

    Private Sub txtWidth_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWidth.Leave
        txtWidth.Text = Math.Round(Val(txtWidth.Text))

        If chkConstrainProportions.Checked Then
            ' Same ratio scaling as for height, solved for height from the new width.
            txtHeight.Text = Math.Round((txtHeight.Tag * txtWidth.Text) / txtWidth.Tag)
        End If

    End Sub
#End Region

End Class
