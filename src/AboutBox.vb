Option Strict Off
Option Explicit On
Friend Class AboutBox
    Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As AboutBox

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	' A closed About window is disposed, so the next click builds a new one.
	Public Shared ReadOnly Property DefInstance() As AboutBox
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_vb6FormDefInstance = New AboutBox()
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
	End Property
End Class
