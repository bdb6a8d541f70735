' Reads .\TestManageMode.txt as comma-separated rows when a ManageMode is constructed and turns
' matching rows into the global IS_MONITOR_MODE, IS_SIMULATION_MODE and IS_DEVELOPER_MODE flags.
' ReadTestData fills m_rows first, and SetTestData scans them only if reading returned True.
Imports Microsoft.VisualBasic.FileIO
Imports System.IO

Public Class ManageMode

    Private Const m_fileName As String = ".\TestManageMode.txt"
    Private m_rows As New ArrayList

    Public Sub New()

        If ReadTestData() Then
            SetTestData()
        End If

    End Sub

    Private Function ReadTestData()

        Try

            ' The path is relative to the current working directory; a missing file leaves every
            ' flag unchanged.
            If File.Exists(m_fileName) = False Then Return False

            Using parser As TextFieldParser = My.Computer.FileSystem.OpenTextFieldParser(m_fileName)
                parser.SetDelimiters(",")
                ' The first record is read and discarded, so the file's first line acts as a
                ' header and is never matched.
                Dim currentRow As String() = parser.ReadFields()

                While Not parser.EndOfData
                    m_rows.Add(parser.ReadFields())
                End While
            End Using

            For i As Integer = 0 To m_rows.Count - 1 Step 1
                For j As Integer = 0 To m_rows(i).Length - 1 Step 1
                    ' Trimming and upper-casing lets " testMonitorMode , 1 " match
                    ' "TESTMONITORMODE" and "1".
                    m_rows(i)(j) = m_rows(i)(j).Trim.ToUpper
                Next
            Next

            Return True

        Catch ex As Exception
            MsgBox(" Read Test Data " & ex.Message.ToString & " (ManageMode) ")
            Return False
        End Try

    End Function

    Private Sub WriteTestData()

    End Sub

    Private Sub SetTestData()

        For i As Integer = 0 To m_rows.Count - 1 Step 1
            ' A row with fewer than two fields is skipped. A flag is only ever set, never cleared.
            If m_rows(i).Length < 2 Then Continue For
            If m_rows(i)(0) = "TESTMONITORMODE" And m_rows(i)(1) = "1" Then
                IS_MONITOR_MODE = True
            ElseIf m_rows(i)(0) = "TESTSIMULATIONMODE" And m_rows(i)(1) = "1" Then
                IS_SIMULATION_MODE = True
            ElseIf m_rows(i)(0) = "TESTDEVELOPERMODE" And m_rows(i)(1) = "1" Then
                IS_DEVELOPER_MODE = True
            Else

            End If
        Next

    End Sub

End Class
