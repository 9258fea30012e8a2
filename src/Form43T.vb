''' <summary>
''' Uses the same default-instance scheme as the image viewer: DefInstance builds a new form when
''' none exists or the old one is disposed, and the constructor registers itself when created that
''' way or as the start-up form. Command1 closes that shared instance, which is not necessarily Me.
''' The text box's TextChanged handler does nothing.
''' </summary>
Friend Class Form43T
#Region "Windows Formsデザイナで生成されたコード "
    Private Shared m_vb6FormDefInstance As Form43T
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As Form43T
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Form43T()
                m_InitializingDefInstance = False
            End If
            Return m_vb6FormDefInstance
        End Get
        Set(ByVal Value As Form43T)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' If the entry-point lookup fails, the exception is ignored and the instance stays
                ' unregistered.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
#End Region
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Form43T.DefInstance.Close()
    End Sub

    Private Sub txtDisplayBox_TextChanged(sender As Object, e As EventArgs) Handles txtDisplayBox.TextChanged

    End Sub
End Class
