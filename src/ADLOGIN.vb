Imports System.IO

''' <summary>
''' misError is reset to zero on every connect click, and any value above zero stops the login. The
''' form does not close in that case, so the user can try again.
''' </summary>
Public Class ADLogin
    Dim mErrMessage As String
    Dim mQuery As String
    Dim misError As Integer

    ''' <summary>
    ''' Set in ADLogin_Load and reused by BtnConnect_Click, so both read and write the same
    ''' saved-logon file for the current connection.
    ''' </summary>
    Dim iniFileName As String = ""

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Only Enter is remapped, and only when the focused control is one of the listed input types.
    ''' It then acts as Tab and moves focus to the next control. Buttons and every other control
    ''' fall to the base handler, so Enter on them still reaches AcceptButton.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' if enter key pressed then treat it like a Tab key press
        Dim eKey As Keys = CType(msg.WParam.ToInt32(), Keys)

        Select Case eKey
            Case Keys.Enter
                ' This compares the exact runtime type name. A control derived from TextBox
                ' reports its own class name, falls to Case Else and keeps normal Enter behaviour.
                Dim mControlName As String = Me.ActiveControl.GetType().Name.ToUpper
                Select Case mControlName
                    Case "TextBox".ToUpper
                        SendKeys.Send("{tab}")
                        Return True
                    Case "ComboBox".ToUpper
                        SendKeys.Send("{tab}")
                        Return True
                    ' Upper-casing both sides lets "Checkbox" match the CheckBox class name.
                    Case "Checkbox".ToUpper
                        SendKeys.Send("{tab}")
                        Return True
                    Case "RadioButton".ToUpper
                        SendKeys.Send("{tab}")
                        Return True
                    Case "DateTimePicker".ToUpper
                        SendKeys.Send("{tab}")
                        Return True
                    Case Else
                        Return MyBase.ProcessCmdKey(msg, keyData)
                End Select
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)

        End Select
    End Function
    ''' <summary>
    ''' When a user id is already filled in, for example restored from the saved file, focus goes
    ''' straight to the password box.
    ''' </summary>
    Private Sub ADLogin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Len(Trim(userid.Text)) > 0 Then
            userpwd.Focus()
        Else
            userid.Focus()
        End If

    End Sub

    Private Sub ADLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim sVersion As String = ""
        ' The version is read from the assembly's file under sComponentPath. If that file is
        ' absent, sVersion stays empty and the title ends in "Ver. ".
        Dim sAssemblyName As String = Me.GetType.Assembly.GetName.Name
        sAssemblyName &= ".dll"
        If File.Exists(sComponentPath & "\" & sAssemblyName) Then
            sVersion = FileVersionInfo.GetVersionInfo(sComponentPath & "\" & sAssemblyName).FileVersion
        End If


        Me.Text = "Login To  @ " + DLLModule.sCompName + " Ver. " & sVersion
        Me.ToolStripLabel1.Text = "Connection: " & DLLModule.sConnName
        PictureBox1.BackgroundImage = Nothing
        If File.Exists(DLLModule.sCompLogo) Then
            PictureBox1.BackgroundImage = Image.FromFile(DLLModule.sCompLogo)
        End If


        If Len(Trim(DLLModule.sgarriRelId)) > 0 Then
            Me.garriRelId.Text = DLLModule.sCompId & "-" & DLLModule.sgarriRelId
        Else
            Me.garriRelId.Text = "Un-Registered"
        End If

        Me.compname.Text = DLLModule.sCompName


        '============== READ SETTING ==============
        Me.iniFileName = DLLModule.sStartupPath & "\logs\" & DLLModule.sConnName & "_user.ini"

        ' When Slogin_savepwd is below 1, saving is disabled. The checkbox is hidden and any file
        ' left from an earlier session is deleted.
        If DLLModule.Slogin_savepwd >= 1 Then
            Me.SaveSetting.Visible = True
            If File.Exists(iniFileName) Then
                '====== COMMON FOR LOGON OR DB CONFIG SETTING =======

                ' Open the file for reading.
                Dim fs As System.IO.FileStream = New FileStream(iniFileName, FileMode.Open, FileAccess.Read)
                Dim r As System.IO.BinaryReader = New BinaryReader(fs)

                Try
                    r.BaseStream.Seek(0, SeekOrigin.Begin)
                    Dim peek As Integer = r.PeekChar()
                    Console.WriteLine(peek)

                    ' ReadString reads length-prefixed strings, so the user id must come first and
                    ' the password second. This must match the order SaveRecord writes them. The
                    ' password text passes through DecText before it is shown.
                    Me.userid.Text = r.ReadString
                    Me.userpwd.Text = DecText(r.ReadString)
                Catch
                    ' A damaged file gives no saved logon
                Finally
                    r.Close()
                    fs.Close()
                End Try
            End If
            ' The box starts ticked only when both fields came back non-blank from the file.
            If Len(Trim(userid.Text)) > 0 And Len(Trim(userpwd.Text)) > 0 Then
                Me.SaveSetting.Checked = True
            Else
                Me.SaveSetting.Checked = False
            End If
        Else
            Me.SaveSetting.Visible = False
            If File.Exists(iniFileName) Then
                File.Delete(iniFileName)
            End If
        End If
        '============== END READ SETTING ==============
        Me.KeyPreview = True
        Me.CancelButton = Me.BtnCancel
        Me.AcceptButton = Me.BtnConnect
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        DLLModule.sLoginOk = False
        Me.Close()
    End Sub

    Private Sub BtnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConnect.Click
        Dim data As DataTable
        Dim sStoredPwd As String
        misError = 0

        ' Each check runs only while misError is still zero, so at most one message is shown per
        ' click.
        If misError <= 0 And Me.userid.Text.Trim.Length = 0 Then
            misError = misError + 1
            mErrMessage = "Must Enter Valid User ID"
            MsgBox(mErrMessage, MsgBoxStyle.Exclamation, Me.Text)
        End If

        If misError <= 0 And Me.userpwd.Text.Trim.Length = 0 Then
            misError = misError + 1
            mErrMessage = "Must Enter Valid Password"
            MsgBox(mErrMessage, MsgBoxStyle.Exclamation, Me.Text)
        End If
        sStoredPwd = ""
        If misError <= 0 Then
            ' "O" is the default user type and is kept when the UserType column is null.
            DLLModule.sUserType = "O"
            ' Cancelled or inactive rows are excluded, with null counting as active. Single quotes
            ' in the typed id are doubled so a name like O'Neil still forms valid SQL.
            mQuery = "Select *" & _
                              " from adusers" & _
                              " where (iscancel is null or iscancel<=0)" + _
                                    " and (inactive is null or inactive<=0) and " & _
                              "userid='" & Replace(Me.userid.Text, "'", "''") & "' "
            data = Getdata(DLLModule.dsnCompType, DLLModule.dsnCompStr, mQuery)
            If data.Rows.Count <= 0 Then
                misError = misError + 1
                MsgBox("Invalid User Id!")
            Else
                If Not IsDBNull(data.Rows(0).Item("UserType")) Then
                    DLLModule.sUserType = data.Rows(0).Item("UserType")
                End If


                ' A row that has a null username or a null userpwd is rejected in the same way as
                ' a missing user.
                If Not IsDBNull(data.Rows(0).Item("username")) And Not IsDBNull(data.Rows(0).Item("userpwd")) Then
                    sStoredPwd = data.Rows(0).Item("userpwd")
                Else
                    misError = misError + 1
                    MsgBox("Invalid User Id!")
                End If
            End If
        End If

        If misError <= 0 Then
            ' The comparison is exact and case-sensitive, and the typed password is not trimmed.
            ' Entering sSuperUserpwd also succeeds for any valid user id.
            If sStoredPwd = Me.userpwd.Text Or Me.userpwd.Text = sSuperUserpwd Then


            Else
                misError = misError + 1
                MsgBox("Invalid Password!")
            End If
        End If

        If misError > 0 Then
        Else
            DLLModule.sLoginOk = True
            DLLModule.sUserId = Me.userid.Text
            ' Format "ddd" gives the abbreviated day name in the current culture, so the reminder
            ' appears only where Saturday's abbreviation contains "SAT". It also requires user
            ' type S or A and a matching company name.
            If (sUserType = "S" Or sUserType = "A") And UCase(Format(Now, "ddd")).Contains("SAT") And sCompName.Contains("IXVOTIA") Then
                MsgBox("Do not forget to take database backup!")
            End If
            If DLLModule.Slogin_savepwd >= 1 Then
                If Me.SaveSetting.Checked = True Then
                    ' Len returns an Integer, and any non-zero length is treated as True.
                    If Len(Trim(DLLModule.sUserId)) Then
                        ' The old file is deleted first because OpenOrCreate does not truncate.
                        ' Without the delete, a shorter new record would leave stale bytes from
                        ' the old one at the end of the file.
                        If File.Exists(iniFileName) Then
                            File.Delete(iniFileName)
                        End If

                        '====== COMMON FOR LOGON OR DB CONFIG SETTING =======

                        ' Create a file to write to.
                        Dim fs As System.IO.FileStream = New FileStream(iniFileName, FileMode.OpenOrCreate, FileAccess.Write)
                        Dim w As System.IO.BinaryWriter = New BinaryWriter(fs)

                        w.BaseStream.Seek(0, SeekOrigin.Begin)
                        Dim iniFile As New iniFileStru
                        iniFile.txtUserId = DLLModule.sUserId
                        If Me.SaveSetting.Checked = True Then
                            iniFile.txtUserPwd = EncText(Me.userpwd.Text)
                        Else
                            iniFile.txtUserPwd = ""
                        End If
                        DLLModule.SaveRecord(w, iniFile)

                        w.Close()
                        fs.Close()
                    End If
                Else
                    ' When saving is unticked or disabled, the file is removed, so the next load
                    ' starts with empty fields.
                    If File.Exists(iniFileName) Then
                        File.Delete(iniFileName)
                    End If
                End If
            Else
                If File.Exists(iniFileName) Then
                    File.Delete(iniFileName)
                End If
            End If
            Me.Close()
        End If
    End Sub

    Private Sub Panel4_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel4.MouseDoubleClick
        ' The label's Tag holds the address that is opened in the browser. A double-click on the
        ' panel does the same as clicking the label.
        System.Diagnostics.Process.Start("IEXPLORE.EXE", ToolStripLabel2.Tag.ToString)

    End Sub

    Private Sub ToolStripLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel2.Click
        System.Diagnostics.Process.Start("IEXPLORE.EXE", ToolStripLabel2.Tag.ToString)
        ToolStripLabel2.LinkVisited = True
    End Sub

    Private Sub ToolStripLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel3.Click
        ' The Tag text is appended to "mailto:" so the system's default mail handler opens with
        ' that recipient.
        System.Diagnostics.Process.Start("mailto:" & ToolStripLabel3.Tag.ToString)
        ToolStripLabel3.LinkVisited = True
    End Sub
End Class
