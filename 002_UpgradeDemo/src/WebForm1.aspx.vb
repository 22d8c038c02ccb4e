Imports StringResources


Public Class Login
    Inherits System.Web.UI.Page

#Region "Web Form Designer Generated Code "

    'This call is required by the Web Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    End Sub

    Protected WithEvents OKButton As System.Web.UI.WebControls.Button
    Protected WithEvents CancelButton As System.Web.UI.WebControls.Button
    Protected WithEvents PasswordPrompt As System.Web.UI.WebControls.Label
    Protected WithEvents UserNamePrompt As System.Web.UI.WebControls.Label
    Protected WithEvents LanguagePrompt As System.Web.UI.WebControls.Label
    Protected WithEvents LanguageID As System.Web.UI.WebControls.DropDownList
    Protected WithEvents Password As System.Web.UI.WebControls.TextBox
    Protected WithEvents LoginPrompt As System.Web.UI.WebControls.Label
    Protected WithEvents Username As System.Web.UI.WebControls.TextBox

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Put user code to initialize the page here
        If (Not Page.IsPostBack) Then
            ' On postbacks the translated captions are restored from view state, so retranslating
            ' is needed only on first display or when the language changes.
            TranslatePage()
        End If
    End Sub

    'Translate text into appropriate locale
    Private Sub TranslatePage()
        Dim translator As Translate = New Translate()

        ' LanguageID must hold a selected item; with an empty list SelectedItem is Nothing and
        ' this line throws.
        translator.LanguageID = LanguageID.SelectedItem.Value
        LoginPrompt.Text = translator.GetString("LOGIN_MSG")
        UserNamePrompt.Text = translator.GetString("USERNAME")
        PasswordPrompt.Text = translator.GetString("PASSWORD")
        LanguagePrompt.Text = translator.GetString("LANGUAGE")
        OKButton.Text = translator.GetString("OK")
        CancelButton.Text = translator.GetString("CANCEL")
    End Sub

    Private Sub LanguageID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageID.SelectedIndexChanged
        ' Change events run after Page_Load on a postback, so the list already holds the newly
        ' picked language here.
        TranslatePage()
    End Sub

End Class
