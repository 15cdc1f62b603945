Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.Skins
Imports vellaLix.Data
Imports vellaLix.MPPresenter
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms.VisualStyles
Imports DevExpress.XtraBars

Namespace vellaLix.UI
''' <summary>
''' Login view for LoginPresenter, which does the password check.
''' </summary>
Public Class LoginForm
    Implements MPPresenter.ILogin
    ' Declare variables
    Protected presenter As LoginPresenter = Nothing
    ''' <summary>
    ''' Only set when Load throws, and it makes the form close with Cancel.
    ''' </summary>
    Private CloseForm As Boolean = False

#Region "Variables"
    Private _IsFirstLogin As Boolean = False
    Private _password As String = String.Empty
    Private _authenticated As Boolean = False
#End Region


    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        Me.Icon = My.Resources.lanvitor


        ' When running as a hosted live instance, use plain rendering without skins or animations.
        If My.Settings.MPLiveHosted Then
            SkinManager.DisableFormSkins()
            SkinManager.DisableMdiFormSkins()
            BarAndDockingController.Default.PropertiesBar.MenuAnimationType = AnimationType.System
            BarAndDockingController.Default.PropertiesBar.SubmenuHasShadow = False
            BarAndDockingController.Default.PropertiesBar.AllowLinkLighting = False
            Application.VisualStyleState = VisualStyles.VisualStyleState.NoneEnabled
            UserLookAndFeel.Default.SetStyle3D()
        End If
    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        Dim FixSettings As Boolean = False

        ' Reset the Network DB name if needed. this needs to be done before logging in; otherwise
        ' connections go to the wrong place.
        If My.MyApplication.MPS.NetworkDBName <> CStr(txtNetworkDB.EditValue) Then
            My.MyApplication.MPS.NetworkDBName = CStr(txtNetworkDB.EditValue)
            FixSettings = True
        End If

        ' Save and restart the app if necessary.
        If FixSettings Then
            My.MyApplication.MPS.SaveSettings()
            Me.SendToBack()
            XtraMessageBox.Show("Please restart MelreLio to connect to your chosen Database", "Program restart required", MessageBoxButtons.OK, MessageBoxIcon.Information)
            KillApp()
            My.MyApplication.ShutdownApplication()

            Exit Sub

        End If

        ' Validate to ensure it is OK to proceed with the authentication process
        If txtPassword.Text = String.Empty OrElse cboUsers.EditValue Is Nothing Then
            MessageBox.Show(My.Resources.UsernamePasswordRequired, My.Resources.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Update the global UserSelected object with the currently selected user from the lookup box
        UserSelected = CType(cboUsers.GetSelectedDataRow, Users)

        ' Validate the password against the selected user's credentials
        If Not AuthenticateMe(UserSelected, txtPassword.Text) Then
            MessageBox.Show(My.Resources.IncorrectPassword, My.Resources.MessageCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' If we get this far, the user entered the correct password
        My.Settings.LastUser = UserSelected.UserID

        ' The caller reads OK as a successful sign-in, with UserSelected holding the user.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

   
    Public Property Password As String Implements MPPresenter.ILogin.Password
        Get
            Return _password
        End Get
        Set(value As String)
            _password = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the outcome in Authenticated as well as returning it, and needs presenter, which is
    ''' created in Load.
    ''' </summary>
    Public Function AuthenticateMe(User As Data.Users, Password As String) As Boolean Implements MPPresenter.ILogin.AuthenticateMe
        ' Use login-specific presenter to authenticate against the user/password
        _authenticated = presenter.Authenticate(User, Password)

        ' return the outcome.
        Return _authenticated

    End Function

    ''' <summary>
    ''' Shows a modal dialog owned by this form, then returns whatever _password holds when the
    ''' dialog closes.
    ''' </summary>
    Public Overloads Function ChangePassword() As String
        ' Show a password change form
        Dim myPasswordUpdateForm As New PasswordUpdateForm(UserSelected)
        myPasswordUpdateForm.StartPosition = FormStartPosition.CenterScreen
        myPasswordUpdateForm.Owner = Me
        Me.SendToBack()
        myPasswordUpdateForm.ShowDialog()
        Return _password
    End Function

    Public Property Authenticated As Boolean Implements MPPresenter.ILogin.Authenticated
        Get
            Return _authenticated
        End Get
        Set(value As Boolean)
            _authenticated = value
        End Set
    End Property

#Region "User Account Combo"

    Public Property UserList() As XPCollection(Of Users) Implements MPPresenter.ILogin.UserList
        Get
            Return _userList
        End Get
        Set(ByVal value As XPCollection(Of Users))
            ' Configure user combo
            _userList = value
            With cboUsers.Properties
                .DataSource = _userList
                .DisplayMember = "UserFirstLastName"
                .ValueMember = "UserID"
            End With

        End Set
    End Property

    Private _userList As XPCollection(Of Users)

#End Region

    Private Sub LoginForm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            'Create new class level presenter to do the work.
            presenter = New LoginPresenter(Me)

            'Get all active Users
            UserList = My.MyApplication.ActiveUserList

            ' Network DB name setting.
            txtNetworkDB.EditValue = My.MyApplication.MPS.NetworkDBName
            
            ' Hide database settings
            LayoutGroupDatabase.Visibility = LayoutVisibility.Never
            ' The group is never shown, so txtNetworkDB keeps the name loaded above and the OK
            ' handler normally finds no change.
            LayoutGroupDatabase.Expanded = False

        Catch ex As Exception
            XtraMessageBox.Show(String.Format("{0} {1} {2}", ex.Message, ex.Source, ex.StackTrace))
            CloseForm = True
        End Try
        ' Close with Cancel before UserList is read below, because it may not have been set if
        ' Load failed.
        If CloseForm Then
            ' If the user list was not populated then close
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
            Exit Sub
        End If


        ' A first entry named "Default User" marks a system with no registered users yet.
        ' First-time setup only runs when that placeholder is the only user.
        If UserList.Item(0).UserFirstLastName = "Default User" Then
            'user has not logged in before and has no entry in Users table, 
            _IsFirstLogin = True
            If UserList.Count = 1 Then

                'configure application using the default user.
                My.MyApplication.CurrentUser = UserList.Item(0)
                'show popup form asking for users name and register it before configuring the application
                Dim uForm As New SoloUsername With {.StartPosition = FormStartPosition.CenterParent, .TopMost = True}

                If uForm.ShowDialog() = DialogResult.OK Then

                    XtraMessageBox.Show("Please restart MelreLio for your Username and Password to take effect.", "First Login on this system", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    KillApp()
                    My.MyApplication.ShutdownApplication()
                End If

                ' Leaving here skips the last-user preselection and password focus, even when the
                ' name dialog is cancelled.
                Exit Sub
            End If
        End If

        ' Zero means no user has signed in yet. A nonzero value is only written after a successful
        ' password check.
        If My.Settings.LastUser <> 0 Then
            cboUsers.EditValue = My.Settings.LastUser
        End If

        Me.BringToFront()
        txtPassword.Select()
        Me.Activate()

    End Sub

    Private Sub PopulateNetworkDBNames()
        ' Populate the Network DB Name combo.
        With txtNetworkDB
            .Properties.Items.Add(My.MyApplication.MPS.NetworkDBName)

            If Not My.MyApplication.MPS.NetworkDBName.EndsWith("Demo") Then
                .Properties.Items.Add("vellaLix_Demo")
            Else
                .Properties.Items.Add("vellaLix")

            End If

        End With
    End Sub

    Private Sub KillApp()
        'Terminates this proccess and returns an exit code to the operating system.
        'This method stops all running threads in the process and exits.
        Diagnostics.Process.GetCurrentProcess().Kill()
    End Sub

    Public ReadOnly Property SecurityKey As String Implements MPPresenter.ILogin.SecurityKey
        Get
            Return CalteBex.Config.getK(10)
        End Get
    End Property

    Public Property UserSelected As Data.Users Implements MPPresenter.ILogin.UserSelected

    ''' <summary>
    ''' Sets the form height to the layout root's minimum height plus the non-client chrome, so
    ''' expanding or collapsing a group cannot stretch the password row. For example, a 377-high
    ''' window with a 335-high client area adds 42.
    ''' </summary>
    Private Sub LayoutControl1_GroupExpandChanged(sender As System.Object, e As DevExpress.XtraLayout.Utils.LayoutGroupEventArgs) Handles LayoutControl1.GroupExpandChanged
        ' ensure that password control can't resize.
        Me.Height = CType(sender, LayoutControl).Root.MinSize.Height + (Me.Height - Me.ClientSize.Height)
    End Sub

    Public Sub ResetPassword(_ResetType As ILogin.ResetType, User As Users, Optional ByVal _strPassword As String = "") Implements ILogin.ResetPassword
        Password = ChangePassword()

        My.Application.UpdateUsers(False)

    End Sub

  
End Class
End Namespace
