''' <summary>
''' Keeps a list of user records, each an account, password and level array, and saves it in
''' Config.txt. The constructor loads the list through Init, which falls back to three default
''' records when the file is missing or yields no lines. CheckLogin records the signed-in account,
''' password and level. CheckUpdate and Update act on that remembered account, and Create gives new
''' accounts the remembered level, so login must come first for those to act on a real user. Create,
''' Delete and Update each rewrite the whole file through WriteData. The Check and IsLegal functions
''' only test, leaving the data unchanged.
''' </summary>
Public Class UserAccount
    '------------------------------------------------
    '       Constants
    '------------------------------------------------
    Const DEFAULT_HEAD As String = _
        "My life is brilliant.My love is pure.I saw an angel." + _
        "Of that I'm sure.She smiled at me on the subway.She was with another man." + _
        "But I won't lose no sleep on that.'Cause I've got a plan.You're beautiful." + _
        "You're beautiful.You're beautiful, it's true.I saw your face in a crowded place." + _
        "And I don't know what to do.'Cause I'll never be with you.Yes, she caught my eye." + _
        "As we walked on by.She could see from my face that I was.Flyin' high." + _
        "And I don't think that I'll see her again.But we shared a moment that will last till " + _
        "the end.You're beautiful." + _
        "You're beautiful.You're beautiful, it's true.I saw your face in a crowded place." + _
        "And I don't know what to do.'Cause I'll never be with you.La-la-la-la." + _
        "La-la-la-la.La-la-la-la, la.You're beautiful."
    Const DEFAULT_TAIL As String = _
        "You're beautiful.You're beautiful, it's true.There must be an angel with a smile on her face." + _
        "When she thought up that I should be with you.But it's time to face the truth.I will never be with you."

    ''' <summary>
    ''' This relative path resolves against the process's current working directory, not the
    ''' executable's folder.
    ''' </summary>
    Const fileName = ".\Config.txt"
    Const delimiter = ")"c
    Const delimiter02 = "*"c

    ''' <summary>
    ''' IsLegalLength uses these as inclusive bounds, so lengths 4 through 20 pass.
    ''' </summary>
    Const LENGTH_MAX = 20
    Const LENGTH_MIN = 4
    '------------------------------------------------
    '       Member Variables
    '------------------------------------------------
    Dim rows As New ArrayList
    ''' <summary>
    ''' Holds the raw fields of each parsed file line. Only ReadData fills it, and Init tests it to
    ''' decide whether the file gave any data.
    ''' </summary>
    Dim rows02 As New ArrayList

    ''' <summary>
    ''' These are set only by a successful CheckLogin and stay empty strings before that.
    ''' </summary>
    Dim account As String = ""
    Dim password As String = ""
    Dim level As String = ""

    '------------------------------------------------
    '       Constructor
    '------------------------------------------------
    Public Sub New()
        Call Init()
    End Sub

    '------------------------------------------------
    '       Other Functions in Module
    '------------------------------------------------
    Private Sub DefaultData()
        '-----------------------------------------------------------------------
        '                       Declarations
        '-----------------------------------------------------------------------
        Dim debug As Boolean = True

        ' Each record is ordered account, password, level, which is the index order every lookup
        ' below relies on.
        Dim row00() As String = {"Admin", "Admin", "Customer"}
        Dim row01() As String = {"Advanced", "Advanced", "Advanced"}
        Dim row02() As String = {"SuperDevelopManager", "SuperDevelopManager", "Developer"}

        '-----------------------------------------------------------------------
        '                               Initialize
        '-----------------------------------------------------------------------

        Call rows.Clear()
        Call rows.Add(row00)
        Call rows.Add(row01)
        Call rows.Add(row02)

        ' rows02 is cleared so it matches the freshly written default data, and WriteData then
        ' overwrites any existing file.
        Call rows02.Clear()

        Call WriteData()
    End Sub
    Private Sub Init()
        '-----------------------------------------------------------------------
        '                       Declarations
        '-----------------------------------------------------------------------
        If System.IO.File.Exists(fileName) = False Then
            Call DefaultData()
            Exit Sub
        End If
        ' ReadData ends the process on any read error, so execution only continues here after a
        ' successful parse.
        Call ReadData()

        ' The test is on raw lines, not parsed records. A file whose lines hold no record fields
        ' leaves rows empty without the defaults being restored.
        If rows02.Count = 0 Then
            Call DefaultData()
            Exit Sub
        End If

    End Sub
    Private Sub ReadData()
        '-----------------------------------------------------------------------
        '                       Declarations
        '-----------------------------------------------------------------------
        Try


            Dim parser_Config As _
            Microsoft.VisualBasic.FileIO.TextFieldParser = My.Computer.FileSystem.OpenTextFieldParser(fileName)
            Dim tmp__Util0 = New UtilityTool.Class1()
            ' The file is stored as one RunEnc string, so the field delimiter is passed through
            ' RunEnc too before splitting.
            Dim tmp__Delimiter0 As String = tmp__Util0.RunEnc(delimiter02)


            Call parser_Config.SetDelimiters(New String() {tmp__Delimiter0})
            Call rows02.Clear()
            While Not parser_Config.EndOfData
                Call rows02.Add(parser_Config.ReadFields())
            End While
            Call parser_Config.Close()

            Dim current_field As String = String.Empty
            Dim tmp__Delimiter As String = tmp__Util0.RunEnc(delimiter)

            Dim length As Integer = 0
            Dim t As Integer = 0
            Dim k As Integer = 0
            Call rows.Clear()
            For i As Integer = 0 To rows02.Count - 1
                ' rows02 holds Objects, so Length and indexing are late-bound and rely on Option
                ' Strict Off.
                length = (rows02(i).Length) - 1
                For t = 0 To length
                    current_field = rows02(i)(t)

                    ' Only fields holding the RunEnc form of ")" become records. Fields from the
                    ' head and tail filler that lack it are skipped.
                    If current_field.Contains(tmp__Delimiter) Then
                        Call rows.Add(current_field.Split(tmp__Delimiter))
                    End If

                Next

            Next

            For i As Integer = 0 To rows.Count - 1
                length = (rows(i).Length) - 1

                For t = 0 To length
                    ' Each part is passed through RunDec in place, so rows ends up holding records
                    ' in account, password, level order.
                    rows(i)(t) = tmp__Util0.RunDec(rows(i)(t))
                Next
                current_field = rows(i)(0)
                length = rows(i).Length - 1
                For t = 1 To length
                    current_field &= ")"c & rows(i)(t)
                Next

            Next
        Catch ex As Exception
            Call MsgBox(" Read Data " + ex.Message.ToString)
            ' Any failure while reading shows a message and then ends the whole process.
            Call Environment.Exit(0)
        End Try
    End Sub
    Private Sub WriteData()
        '-----------------------------------------------------------------------
        '                       Declarations
        '-----------------------------------------------------------------------
        Try

            Dim tmp__Util As New UtilityTool.Class1()
            Dim swFile_Config As New System.IO.StreamWriter(fileName)

            Dim current_field As String = String.Empty
            Dim text_sum As String = String.Empty
            ' Before RunEnc, the text is HEAD*rec*rec*TAIL with each record's fields joined by
            ' ")". For example, one record {"x","y","z"} gives HEAD*x)y)z*TAIL, which ReadData
            ' reverses.
            text_sum = DEFAULT_HEAD
            For i As Integer = 0 To rows.Count - 1
                current_field = rows(i)(0)
                For j As Integer = 1 To rows(i).Length - 1
                    current_field &= ")"c & rows(i)(j)
                Next
                text_sum += "*" + current_field
            Next
            text_sum += "*" + DEFAULT_TAIL
            text_sum = tmp__Util.RunEnc(text_sum)
            ' The whole file is a single line, replaced on every write.
            swFile_Config.WriteLine(text_sum)
            swFile_Config.Flush()
            swFile_Config.Close()
        Catch ex As Exception
            Call MsgBox(" Write Data " + ex.Message.ToString)
            Call Environment.Exit(0)
        End Try
    End Sub

    Public Function CheckLogin( _
                        account As String, _
                        password As String, _
                        ByRef level As String) As Boolean
        '-----------------------------------------------------------------------
        '                               Check Account with password
        '-----------------------------------------------------------------------
        For i As Integer = 0 To rows.Count - 1
            ' The name match is exact and case-sensitive. The first record with a matching name
            ' decides the result, and a wrong password returns False without checking any later
            ' rows.
            If account = rows(i)(0) Then
                If password = rows(i)(1) Then
                    ' The level ByRef argument is assigned only on success, and the account,
                    ' password and level are then remembered for CheckUpdate, Update and Create.
                    level = rows(i)(2)

                    Me.account = account
                    Me.password = password
                    Me.level = level
                    Return True
                Else
                    Return False
                End If
            End If
        Next

        Return False
    End Function
    Public Function CheckCreate( _
                        account As String _
                        ) As Boolean
        '-----------------------------------------------------------------------
        '                               Check if this account is existed
        '-----------------------------------------------------------------------
        For i As Integer = 0 To rows.Count - 1
            ' Unlike CheckLogin and Delete, this comparison ignores case. "admin" is reported as
            ' taken when "Admin" exists, and True means the name is free.
            If account.ToUpper() = rows(i)(0).ToString().ToUpper() Then
                Return False
            End If
        Next

        Return True
    End Function
    Public Function CheckDelete( _
                        account As String _
        ) As Boolean
        '-----------------------------------------------------------------------
        '                               Check if the account could be removed
        '-----------------------------------------------------------------------
        For i As Integer = 0 To rows.Count - 1
            If account = rows(i)(0) Then

                Return True
            End If
        Next

        Return False
    End Function
    Public Function CheckUpdate( _
                        oldPassword As String _
        ) As Boolean
        '-----------------------------------------------------------------------
        '                               Check if the account's password could be changed
        '-----------------------------------------------------------------------
        For i As Integer = 0 To rows.Count - 1
            ' This uses the account remembered from CheckLogin, not a parameter, so it only finds
            ' a record after a login.
            If account = rows(i)(0) Then
                If oldPassword = rows(i)(1) Then
                    Return True
                Else
                    Return False
                End If
            End If
        Next

        Return False
    End Function
    Public Function Create(ByVal account As String, _
                           ByVal password As String) As Boolean
        '-----------------------------------------------------------------------
        '                               Create The account
        '-----------------------------------------------------------------------
        Dim row() As String = {account, password, level}
        ' No duplicate check happens here; CheckCreate is the separate test. A failing write ends
        ' the process, so True is the only value returned.
        Call rows.Add(row)
        Call WriteData()

        Return True
    End Function
    Public Function Delete(ByVal account As String) As Boolean
        '-----------------------------------------------------------------------
        '                               Delete The account
        '-----------------------------------------------------------------------
        For i As Integer = 0 To rows.Count - 1
            ' Only the first exact, case-sensitive match is removed. Returning right after
            ' RemoveAt keeps the loop from using shifted indexes.
            If account = rows(i)(0) Then
                Call rows.RemoveAt(i)
                Call WriteData()
                Return True
            End If
        Next

        Return False
    End Function
    Public Function GetAccount() As String
        '-----------------------------------------------------------------------
        '                               Get Account
        '-----------------------------------------------------------------------
        Return Me.account
    End Function
    ''' <summary>
    ''' An index outside 0 to GetAccountAmount minus 1 makes the ArrayList throw
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Function GetAccount(index As Integer) As String
        '-----------------------------------------------------------------------
        '                               Get Account
        '-----------------------------------------------------------------------
        Return rows(index)(0)
    End Function
    Public Function GetAccountAmount() As Integer
        '-----------------------------------------------------------------------
        '                               Get Account Amount
        '-----------------------------------------------------------------------
        Return rows.Count
    End Function
    Public Function IsLegalInput(sInput As String)
        '-----------------------------------------------------------------------
        '                               Check Input Characters
        '-----------------------------------------------------------------------
        For Each iInput In sInput
            ' Every character must be a letter or a digit, so "ab_1" fails at "_". An empty string
            ' has no characters and returns True.
            If Not (IsLegalNumber(iInput)) And Not (IsLegalLetter(iInput)) Then
                Return False
            End If
        Next
        Return True
    End Function
    Public Function IsLegalLength(sInput As String)
        '-----------------------------------------------------------------------
        '                               Check Input Length
        '-----------------------------------------------------------------------
        If LENGTH_MIN <= sInput.Length And sInput.Length <= LENGTH_MAX Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function Update(ByVal newPassword As String) As Boolean
        '-----------------------------------------------------------------------
        '                               Change Password
        '-----------------------------------------------------------------------
        For i As Integer = 0 To rows.Count - 1
            If account = rows(i)(0) Then
                ' The array inside rows is changed in place and the file rewritten. The remembered
                ' password field is left unchanged.
                rows(i)(1) = newPassword
                Call WriteData()
                Return True
            End If
        Next

        Return False

    End Function
    Private Function IsLegalLetter(ByVal cLetter As Char)
        '-----------------------------------------------------------------------
        '                               Check Letter
        '-----------------------------------------------------------------------
        If ("a" <= cLetter And cLetter <= "z") Then
            Return True
        ElseIf ("A" <= cLetter And cLetter <= "Z") Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Function IsLegalNumber(ByVal cNumber As Char)
        '-----------------------------------------------------------------------
        '                               Check Number
        '-----------------------------------------------------------------------
        Try

            ' Only the characters 0 to 9 pass, so other Unicode digit characters are rejected.
            If ("0" <= cNumber And cNumber <= "9") Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "Error!")
            Return False
        End Try
    End Function
End Class
