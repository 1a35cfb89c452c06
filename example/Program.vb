Imports System.IO
Imports System.Windows.Forms

' A host program: fills DLLModule, shows the login dialog and reads back its outcome.
Module Program
    Sub Main()
        ADLOGIN.DLLModule.sCompName = "Demo Company"
        ADLOGIN.DLLModule.sConnName = "demo"
        ADLOGIN.DLLModule.dsnCompType = "MYSQL"
        ' ADLOGIN_DSN must hold the MySQL connection string that Getdata uses; when the variable
        ' is unset the value is Nothing.
        ADLOGIN.DLLModule.dsnCompStr = Environment.GetEnvironmentVariable("ADLOGIN_DSN")
        ADLOGIN.DLLModule.sComponentPath = Application.StartupPath
        ADLOGIN.DLLModule.sStartupPath = Application.StartupPath
        ' The saved logon file is written under logs in the startup path, so the folder is made
        ' first; CreateDirectory does nothing if it already exists.
        Directory.CreateDirectory(Path.Combine(Application.StartupPath, "logs"))
        ' A value of 1 shows the save-logon tick box on the dialog; the tests show that 0 hides
        ' it.
        ADLOGIN.DLLModule.Slogin_savepwd = 1

        Using login As New ADLOGIN.ADLogin
            login.ShowDialog()
        End Using

        ' These results are read only after ShowDialog returns; the tests show that cancelling
        ' leaves sLoginOk False.
        If ADLOGIN.DLLModule.sLoginOk Then
            Console.WriteLine("Logged in as " & ADLOGIN.DLLModule.sUserId & ", user type " & ADLOGIN.DLLModule.sUserType)
        Else
            Console.WriteLine("Not logged in")
        End If
    End Sub
End Module
