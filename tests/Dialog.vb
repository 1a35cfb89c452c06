Imports System.Reflection

' Shows ADLogin as a host program does and plays the steps on it, one a timer tick; it fails
' when a step fails or the dialog stays open after the last.
' A message box that opens is closed and kept in Boxes as "title: text".
Friend Module Dialog
    Public Boxes As New List(Of String)

    Public Sub ShowLogin(ParamArray steps() As Action(Of ADLogin))
        Dim f As New ADLogin
        Dim i As Integer = 0, idle As Integer = 0, busy As Boolean = False
        Dim failure As Exception = Nothing, closed As New List(Of Form)
        Dim boxTimer As New Timer With {.Interval = 100}
        AddHandler boxTimer.Tick,
            Sub()
                For Each o As Form In Application.OpenForms
                    If o IsNot f Then
                        If Not closed.Contains(o) Then
                            closed.Add(o)
                            Boxes.Add(o.Text & ": " & o.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o))
                        End If
                        o.Close()
                        Return
                    End If
                Next
            End Sub
        Dim stepTimer As New Timer With {.Interval = 200}
        AddHandler stepTimer.Tick,
            Sub()
                If busy Then Return
                busy = True
                Try
                    If i < steps.Length Then
                        i += 1
                        steps(i - 1)(f)
                    Else
                        idle += 1
                        If idle > 10 Then Throw New Exception("the dialog stayed open")
                    End If
                Catch ex As Exception
                    failure = ex
                    f.Close()
                End Try
                busy = False
            End Sub
        Boxes.Clear()
        boxTimer.Start()
        stepTimer.Start()
        f.ShowDialog()
        boxTimer.Dispose()
        stepTimer.Dispose()
        f.Dispose()
        If failure IsNot Nothing Then Throw failure
        If i < steps.Length Then Throw New Exception("the dialog closed before step " & (i + 1))
    End Sub

    ' Types an id and a password and presses Login
    Public Sub Login(f As ADLogin, id As String, pwd As String)
        f.userid.Text = id
        f.userpwd.Text = pwd
        f.BtnConnect.PerformClick()
    End Sub
End Module
