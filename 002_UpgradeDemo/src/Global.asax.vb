Partial Public Class [Global]
	Inherits System.Web.HttpApplication

	''' <summary>
	''' ASP.NET pools application instances, so this constructor can run many times per application;
	''' one-time start-up work belongs in Application_Start instead.
	''' </summary>
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Web Form Designer.
		InitializeComponent()
		
		'Add any initialization after the InitializeComponent() call
		
	End Sub
	
	'This call is required by the Web Form Designer.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
	End Sub
	
	''' <summary>
	''' These handlers are wired up by name, so renaming one silently stops it from firing; all are
	''' currently empty.
	''' </summary>
	Sub Application_Start(ByVal sender As Object, ByVal e As EventArgs) 
		' Fires when the application is started.
	End Sub
	
	Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)
		' Fires when the session is started.
	End Sub
	
	Sub Application_BeginRequest(ByVal sender As Object, ByVal e As EventArgs)
		' Fires at the beginning of each request.
	End Sub
	
	Sub Application_AuthenticateRequest(ByVal sender As Object, ByVal e As EventArgs)
		' Fires upon attempting to authenticate the use.
	End Sub
	
	Sub Application_Error(ByVal sender As Object, ByVal e As EventArgs)
		' Fires when an error occurs.
	End Sub
	
	Sub Session_End(ByVal sender As Object, ByVal e As EventArgs)
		' Fires when the session is ended.
	End Sub
	
	Sub Application_End(ByVal sender As Object, ByVal e As EventArgs)
		'Fires when the application is ended.
	End Sub
	
End Class
