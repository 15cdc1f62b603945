Imports DevExpress.Xpo
Imports System

Namespace vellaLix.Data
    Partial Public Class Users
        Private fWindowsUserLogon As String
        ''' <summary>
        ''' The Windows account name this user signs in with when the practice uses Windows authentication.
        ''' </summary>
        <Size(100)>
        Public Property WindowsUserLogon() As String
            Get
                Return fWindowsUserLogon
            End Get
            Set(ByVal value As String)
                SetPropertyValue("WindowsUserLogon", fWindowsUserLogon, value)
            End Set
        End Property
    End Class
End Namespace
