Option Strict On
Option Explicit On

Namespace My
	''' <summary>
	''' Application framework: MDIForm1 is the startup form.
	''' </summary>
	Partial Friend Class MyApplication
		<Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
		Public Sub New()
			MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
			Me.IsSingleInstance = False
			Me.EnableVisualStyles = True
			Me.SaveMySettingsOnExit = True
			Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
		End Sub

		<Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
		Protected Overrides Sub OnCreateMainForm()
			Me.MainForm = Global.Project1.MDIForm1.DefInstance
		End Sub
	End Class
End Namespace
