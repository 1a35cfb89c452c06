Imports System.IO
Imports System.Text
Imports MySqlConnector

Public Module DLLModule
    ' Settings the host program fills before it shows ADLogin
    Public sComponentPath As String = ""
    Public sStartupPath As String = ""
    Public sCompName As String = ""
    Public sCompId As String = ""
    Public sCompLogo As String = ""
    Public sConnName As String = ""
    Public sgarriRelId As String = ""
    ''' <summary>
    ''' The tests show that 1 shows the dialog's save-logon tick box, and 0 hides it and removes any
    ''' saved logon file when the dialog opens.
    ''' </summary>
    Public Slogin_savepwd As Integer
    ''' <summary>
    ''' When not empty, the tests show it is accepted in place of the user's password, with letter
    ''' case matched.
    ''' </summary>
    Public sSuperUserpwd As String = ""
    Public dsnCompType As String = ""
    Public dsnCompStr As String = ""

    ' Results the host program reads after ADLogin closes
    Public sLoginOk As Boolean
    Public sUserId As String = ""
    Public sUserType As String = ""

    ' The saved logon of <sStartupPath>\logs\<sConnName>_user.ini
    Public Structure iniFileStru
        Public txtUserId As String
        Public txtUserPwd As String
    End Structure

    ''' <summary>
    ''' Writes the id and then the password as length-prefixed strings, so a reader must read them
    ''' back in that order with BinaryReader.ReadString; a field left as Nothing makes
    ''' BinaryWriter.Write throw.
    ''' </summary>
    Public Sub SaveRecord(ByVal w As BinaryWriter, ByVal rec As iniFileStru)
        w.Write(rec.txtUserId)
        w.Write(rec.txtUserPwd)
    End Sub

    ''' <summary>
    ''' Returns the Base64 form of the UTF-8 bytes, so "ab" becomes "YWI="; DecText reverses it.
    ''' </summary>
    Public Function EncText(ByVal s As String) As String
        Return Convert.ToBase64String(Encoding.UTF8.GetBytes(s))
    End Function

    ''' <summary>
    ''' Throws FormatException when the input is not valid Base64.
    ''' </summary>
    Public Function DecText(ByVal s As String) As String
        Return Encoding.UTF8.GetString(Convert.FromBase64String(s))
    End Function

    ''' <summary>
    ''' Only MYSQL is accepted, in any letter case; Fill opens and closes the connection itself, and
    ''' the caller gets a filled DataTable that outlives the disposed connection.
    ''' </summary>
    Public Function Getdata(ByVal dsnType As String, ByVal dsnStr As String, ByVal query As String) As DataTable
        If UCase(dsnType) <> "MYSQL" Then Throw New NotSupportedException("Database type " & dsnType)
        Dim data As New DataTable
        Using con As New MySqlConnection(dsnStr)
            Using da As New MySqlDataAdapter(query, con)
                da.Fill(data)
            End Using
        End Using
        Return data
    End Function
End Module
