' Each test fills DLLModule as the example host does and shows ADLogin on a real MariaDB.
Public Class LoginTests
    ''' <summary>
    ''' This is the expected caption for sCompName "Demo Company"; the empty-input message boxes
    ''' carry it as their title, while the database checks report under ADLOGIN.
    ''' </summary>
    Private Const Title As String = "Login To  @ Demo Company Ver. 1.0.0.0"
    ''' <summary>
    ''' Every test uses this temp folder as the startup path, so the saved logon goes to
    ''' logs\demo_user.ini, named from sConnName "demo".
    ''' </summary>
    Private ReadOnly startup As String = Path.Combine(Path.GetTempPath(), "adlogin-tests")
    Private ReadOnly ini As String = Path.Combine(startup, "logs", "demo_user.ini")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this constructor resets all the shared
    ''' DLLModule settings and deletes the saved logon; without it, module state from one test would
    ''' carry into the next.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(Path.Combine(startup, "logs"))
        If File.Exists(ini) Then File.Delete(ini)
        sCompName = "Demo Company"
        sConnName = "demo"
        sCompId = ""
        sgarriRelId = ""
        sCompLogo = ""
        dsnCompType = "MYSQL"
        dsnCompStr = Environment.GetEnvironmentVariable("ADLOGIN_DSN")
        ' sComponentPath points at the folder that holds the ADLogin assembly.
        sComponentPath = Path.GetDirectoryName(GetType(ADLogin).Assembly.Location)
        sStartupPath = startup
        Slogin_savepwd = 1
        sSuperUserpwd = ""
        ' This is reset because an earlier test may have left it True.
        sLoginOk = False
    End Sub

    <Fact>
    Public Sub OpenShowsCompanyConnectionVersionLogoAndCustomerId()
        ' The company id and relation id are shown joined by a hyphen, so C7 and 42 give C7-42.
        sCompId = "C7"
        sgarriRelId = "42"
        sCompLogo = Path.Combine(startup, "logo.png")
        ' A 3x3 bitmap is saved as the logo, so a width of 3 proves the file was loaded.
        Using logo As New Bitmap(3, 3)
            logo.Save(sCompLogo)
        End Using
        ShowLogin(Sub(f)
                      Assert.Equal(Title, f.Text)
                      Assert.Equal("Connection: demo", f.ToolStripLabel1.Text)
                      Assert.Equal("Demo Company", f.compname.Text)
                      Assert.Equal("C7-42", f.garriRelId.Text)
                      Assert.Equal(3, f.PictureBox1.BackgroundImage.Width)
                      f.BtnCancel.PerformClick()
                  End Sub)
        ' With the relation id empty the label reads Un-Registered, and a logo file that does not
        ' exist leaves no background image rather than failing.
        sgarriRelId = ""
        sCompLogo = Path.Combine(startup, "none.png")
        ShowLogin(Sub(f)
                      Assert.Equal("Un-Registered", f.garriRelId.Text)
                      Assert.Null(f.PictureBox1.BackgroundImage)
                      f.BtnCancel.PerformClick()
                  End Sub)
    End Sub

    <Fact>
    Public Sub LoginTakesTheExactPasswordOrTheSuperUserPassword()
        ' The first try differs from Secret only in letter case and is refused, and the second
        ' succeeds, so matching is case-sensitive and the dialog stays open after a failed try.
        ShowLogin(Sub(f) Login(f, "alice", "sECRET"), Sub(f) Login(f, "alice", "Secret"))
        Assert.True(sLoginOk)
        Assert.Equal("alice", sUserId)
        Assert.Equal("A", sUserType)
        ' Exactly one box appears, so the successful login shows none.
        Assert.Equal({"ADLOGIN: Invalid Password!"}, Boxes)

        sLoginOk = False
        ' With a super-user password set, master is refused and Master is accepted, again matching
        ' case.
        sSuperUserpwd = "Master"
        ShowLogin(Sub(f) Login(f, "alice", "master"), Sub(f) Login(f, "alice", "Master"))
        Assert.True(sLoginOk)
        Assert.Equal({"ADLOGIN: Invalid Password!"}, Boxes)
    End Sub

    <Fact>
    Public Sub LoginRefusesMissingUnknownCancelledInactiveOrWrongCredentials()
        ' These are a blank id, a whitespace-only password, an unknown id, an id with a quote, bob
        ' and carol, and a wrong password; each must leave sLoginOk False and the dialog open.
        Dim tries = {({"", "Secret"}), ({"alice", " "}), ({"nobody", "pw"}), ({"o'neil", "pw"}), ({"bob", "pw"}), ({"carol", "pw"}), ({"alice", "wrong"})}
        Dim steps = tries.Select(Function(t) New Action(Of ADLogin)(Sub(f)
                                                                         Login(f, t(0), t(1))
                                                                         Assert.False(sLoginOk)
                                                                         Assert.True(f.Visible)
                                                                     End Sub)).ToList()
        ' A final Cancel closes the dialog, since ShowLogin fails if the dialog stays open.
        steps.Add(Sub(f) f.BtnCancel.PerformClick())
        ShowLogin(steps.ToArray())
        ' The two empty-input checks use the dialog caption as title, and the five database-backed
        ' refusals report from ADLOGIN: four as an invalid id and one as an invalid password.
        Assert.Equal({Title & ": Must Enter Valid User ID", Title & ": Must Enter Valid Password",
                      "ADLOGIN: Invalid User Id!", "ADLOGIN: Invalid User Id!", "ADLOGIN: Invalid User Id!",
                      "ADLOGIN: Invalid User Id!", "ADLOGIN: Invalid Password!"}, Boxes)
    End Sub

    <Fact>
    Public Sub EnterMovesOnAsTabAndLogsInOnTheLoginButton()
        ShowLogin(Sub(f)
                      Assert.Same(f.userid, f.ActiveControl)
                      ' Enter in the id box moves focus to the password box as Tab would, which
                      ' the next step checks; each step runs on a later timer tick, so the keys
                      ' are handled in between.
                      SendKeys.Send("alice{ENTER}")
                  End Sub,
                  Sub(f)
                      Assert.Same(f.userpwd, f.ActiveControl)
                      SendKeys.Send("Secret")
                  End Sub,
                  Sub(f)
                      ' Enter on the focused Login button submits the logon.
                      f.BtnConnect.Focus()
                      SendKeys.Send("{ENTER}")
                  End Sub)
        Assert.True(sLoginOk)
        Assert.Equal("alice", sUserId)
    End Sub

    <Fact>
    Public Sub CancelButtonOrEscLeavesLoginOkFalse()
        ' Starting from True proves that cancelling sets sLoginOk False rather than leaving it
        ' alone.
        sLoginOk = True
        ShowLogin(Sub(f) f.BtnCancel.PerformClick())
        Assert.False(sLoginOk)
        sLoginOk = True
        ' Mono's SendKeys sends no Esc: the key goes in as the message loop hands on a key press
        ShowLogin(Sub(f)
                      ' 0x100 is the Windows key-down message, and PreProcessMessage lets the form
                      ' handle Esc as it would handle a real key press.
                      Dim esc = Message.Create(f.ActiveControl.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero)
                      f.ActiveControl.PreProcessMessage(esc)
                  End Sub)
        Assert.False(sLoginOk)
    End Sub

    <Fact>
    Public Sub SaveRemembersTheLogonUntilUntickedOrTurnedOff()
        ShowLogin(Sub(f)
                      Assert.True(f.SaveSetting.Visible)
                      Assert.False(f.SaveSetting.Checked)
                      ' Ticking save and then failing a login must not write the file; only the
                      ' successful login does.
                      f.SaveSetting.Checked = True
                      Login(f, "alice", "wrong")
                      Assert.False(File.Exists(ini))
                      Login(f, "alice", "Secret")
                  End Sub)
        Assert.True(File.Exists(ini))
        ' The password must not appear as plain text in the saved file.
        Assert.DoesNotContain("Secret", File.ReadAllText(ini))

        ' On the next open the saved id and password are filled in, the tick is restored and focus
        ' starts on the password box; unticking before logging in deletes the file even though the
        ' login succeeds.
        ShowLogin(Sub(f)
                      Assert.Equal("alice", f.userid.Text)
                      Assert.Equal("Secret", f.userpwd.Text)
                      Assert.True(f.SaveSetting.Checked)
                      Assert.Same(f.userpwd, f.ActiveControl)
                      f.SaveSetting.Checked = False
                      f.BtnConnect.PerformClick()
                  End Sub)
        Assert.True(sLoginOk)
        Assert.False(File.Exists(ini))

        ' An empty file acts as a leftover save; with Slogin_savepwd at 0 the tick box is hidden
        ' and the file is already gone once the dialog is open.
        File.WriteAllText(ini, "")
        Slogin_savepwd = 0
        ShowLogin(Sub(f)
                      Assert.False(f.SaveSetting.Visible)
                      Assert.False(File.Exists(ini))
                      f.BtnCancel.PerformClick()
                  End Sub)
    End Sub

    <Fact>
    Public Sub WebsiteLabelAsksTheBrowserForTheMakersSite()
        ' IEXPLORE_LOG is pointed at an empty file, and after the label is clicked that file is
        ' expected to hold the maker's address followed by a line feed.
        Dim opened = Path.Combine(startup, "IEXPLORE.log")
        File.WriteAllText(opened, "")
        Environment.SetEnvironmentVariable("IEXPLORE_LOG", opened)
        ShowLogin(Sub(f)
                      f.ToolStripLabel2.PerformClick()
                      Assert.True(f.ToolStripLabel2.LinkVisited)
                      f.BtnCancel.PerformClick()
                  End Sub)
        ' The write may come after the dialog closes, so the file is polled up to 50 times, 100 ms
        ' apart (about five seconds), before the check.
        For i = 1 To 50
            If File.ReadAllText(opened) <> "" Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal("www.garriRel.example" & vbLf, File.ReadAllText(opened))
    End Sub
End Class
