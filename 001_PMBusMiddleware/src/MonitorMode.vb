' Appends a plain-text trace of serial traffic to .\TestMonitorMode.txt: the constructor writes a
' timestamp line, ComPortWrite logs each sent command and ComPortRead logs received bytes in hex.
' Every write goes through WriteTestData under the global g_C_LockFile lock, so lines from
' different threads do not interleave.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Public Class MonitorMode

    Private Const m_fileName As String = ".\TestMonitorMode.txt"

    Public Sub New()
#Region " WRITE """
        Dim dt As DateTime = DateTime.Now

        Dim ss As String = vbCrLf & dt.ToString() & vbCrLf
        Call WriteTestData(ss)
#End Region

    End Sub

    Private Sub ReadTestData()

    End Sub

    Private Sub WriteTestData(ByRef ss As String)

        Try

            SyncLock g_C_LockFile

                ' Creates the file on first write and appends afterwards, so the log grows across
                ' runs.
                If (Not System.IO.File.Exists(m_fileName)) Then
                    Using sw As StreamWriter = File.CreateText(m_fileName)
                        sw.Write(ss)
                        sw.Close()
                    End Using
                Else
                    Using sw As StreamWriter = File.AppendText(m_fileName)
                        sw.Write(ss)
                        sw.Close()
                    End Using
                End If

            End SyncLock

        Catch ex As Exception
            MsgBox(" Write Test Data " & ex.Message.ToString(), MsgBoxStyle.Exclamation)
            ' Any write failure shows a message; the line is dropped and the process keeps running.
        End Try

    End Sub

    Public Sub ComPortWrite(ByVal CMD As BaseCommand)

        Dim CommandID As String = ""
        Dim CommandString As String = ""

        CommandID = CMD.m_sCommandID.Trim.ToUpper
        CommandString = Replace(CMD.m_sCommandString, ",", " ")
        ' "Send......" and "Receive..." are both ten characters and the ID is padded to 24, so the
        ' data columns line up; commas in the command string become spaces.
        Dim comma_s As String = "Send......" & CommandID.PadRight(24, " ") & CommandString & vbCrLf

        Call WriteTestData(comma_s)

    End Sub


    Public Sub ComPortRead(ByRef acMByte() As Byte)

        Dim CommandID As String = ""

        Dim bytes As String = ""
        For index As Integer = 0 To acMByte.Count - 1
            ' Each byte becomes two uppercase hex digits plus a space, e.g. 0x05 gives "05 ".
            Dim tmp As String = acMByte(index).ToString("X").PadLeft(2, "0")
            bytes += tmp + " "
        Next

        ' CommandID is empty here, so the padding yields 24 dots.
        Dim comma_s As String = "Receive..." & CommandID.PadRight(24, ".") & bytes & vbCrLf

        Call WriteTestData(comma_s)

    End Sub

End Class
