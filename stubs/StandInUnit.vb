' Stand-in for the two-axis stepper motor controller ("the unit") at the other end of the serial
' line; it is not the device. It acts on each CR-ended line as the program's commands expect,
' keeps the settings, positions, outputs and program memory that the commands set, answers the
' queries from that state, and ignores lines for another address. It prints each line it receives
' and each reply on standard output, so a run shows what went over the line.
Imports System.Text

Public Class StandInUnit
    ''' <summary>What the unit has sent and the port has not read yet.</summary>
    Public ReadOnly Replies As New StringBuilder
    Public Address As String = "0"
    ''' <summary>The input register (bits 1 to 6); only a test sets it.</summary>
    Public Inputs As Integer
    ''' <summary>The analog input level (0 to 255) and the thumbwheel value; only a test sets them.</summary>
    Public Analog As Integer
    Public Thumbwheel As Integer
    ''' <summary>The stored program lines, each with its axis letter first.</summary>
    Public ReadOnly Program As New List(Of String)
    Public Autostart As Boolean
    ''' <summary>Settings by axis letter and setting, such as "XA" or "YEP"; unset ones read "0".</summary>
    Private ReadOnly Settings As New Dictionary(Of String, String)
    Private ReadOnly Pending As New Dictionary(Of String, String)
    Private ReadOnly ErrorCode As New Dictionary(Of String, Integer) From {{"X", 0}, {"Y", 0}}
    Private Storing As Boolean
    Private Refused As Boolean
    Private Incoming As String = ""

    Public Sub Receive(ByVal text As String)
        For Each c As Char In text
            If c <> vbCr Then
                Incoming &= c
                Continue For
            End If
            Dim line As String = Incoming
            Incoming = ""
            Console.WriteLine("unit <- " & line)
            Dim before As Integer = Replies.Length
            Act(line)
            If Replies.Length > before Then Console.WriteLine("unit -> " & Replies.ToString(before, Replies.Length - before).Replace(vbCr, "<CR>"))
        Next
    End Sub

    Public Function Setting(ByVal axis As String, ByVal name As String) As String
        Return If(Settings.ContainsKey(axis & name), Settings(axis & name), "0")
    End Function

    Private Sub Answer(ByVal text As String)
        Replies.Append(text & vbCr)
    End Sub

    Private Sub Act(ByVal line As String)
        If Not line.StartsWith("@") Then Return
        If line = "@%" Then
            Answer(Address)
            Return
        End If
        If line.StartsWith("@~") Then
            Address = CStr(CInt(Mid(line, 3)))
            Return
        End If
        Dim digits As Integer = 0
        Do While digits < 2 AndAlso line.Length > digits + 1 AndAlso Char.IsDigit(line(digits + 1))
            digits += 1
        Loop
        If digits = 0 OrElse CInt(Mid(line, 2, digits)) <> CInt(Address) Then Return
        Dim command As String = Mid(line, digits + 2)
        If Storing Then
            Program.Add(command)
            If command.Length <= 2 AndAlso command.EndsWith("Q") Then Storing = False
            Return
        End If
        Execute(command, False)
    End Sub

    ''' <summary>
    ''' Carries out one command. While a stored program runs, the program-only commands (jumps,
    ''' loops, waits, tests, registers, texts) are passed over.
    ''' </summary>
    Private Sub Execute(ByVal command As String, ByVal running As Boolean)
        Dim axis As String = "X"
        If command.StartsWith("X") OrElse command.StartsWith("Y") Then
            axis = Left(command, 1)
            command = Mid(command, 2)
        End If
        Dim value As String = Mid(command, 2)
        Select Case Left(command, 1)
            Case "$"
                Answer("SMC62 R1.03")
            Case "!"
                Answer("X" & ErrorCode("X") & " Y" & ErrorCode("Y"))
                ErrorCode("X") = 0
                ErrorCode("Y") = 0
            Case "V"
                If value = "F" Then
                    Answer(If(Refused, "1", "0"))
                    Return
                End If
                Answer(Setting(axis, value))
            Case "I"
                Answer(CStr(Inputs))
            Case "L"
                Program.Clear()
                Storing = True
            Case "*"
                For Each stored As String In Program
                    Answer(stored)
                Next
            Case "R"
                For Each stored As String In Program.ToArray()
                    If stored.Length <= 2 AndAlso stored.EndsWith("Q") Then Exit For
                    Execute(stored, True)
                Next
            Case "U"
                Autostart = (value = "1")
            Case "N", "P"
                ' Bare, N takes the thumbwheel and P the analog input between the { and } limits.
                Settings(axis & Left(command, 1)) = If(value <> "", value, If(command = "N", CStr(Thumbwheel), FromAnalog(axis, "{", "}")))
                Pending(axis) = Left(command, 1)
            Case "M"
                Settings(axis & "M") = If(value <> "", value, FromAnalog(axis, "[", "]"))
            Case "G"
                Move(axis)
            Case "+", "-"
                Settings(axis & "+") = If(command = "+", "1", "0")
            Case "H"
                Settings(axis & "Z") = "0"
            Case "O"
                Dim bit As Integer = 1 << (CInt(Left(value, 1)) - 1)
                Dim outputs As Integer = CInt(Setting(axis, "O"))
                Settings(axis & "O") = CStr(If(Mid(value, 3) = "1", outputs Or bit, outputs And Not bit))
            Case "E"
                If value = "T" Then
                    Settings(axis & "EP") = "0"
                Else
                    Settings(axis & Left(command, 2)) = Mid(command, 3)
                End If
            Case "A", "B", "J", "Z", "T", "C", "D", "^", "(", "'", ";", ":", "/", "[", "]", "{", "}"
                Settings(axis & Left(command, 1)) = value
            Case "S", ".", ",", "F", "Q"
                ' Slew, the stops and a Q outside storing: the stand-in has no motion in progress
                ' to start or end.
            Case Else
                If Not running Then
                    ErrorCode(axis) = 1
                    Refused = True
                End If
                Return
        End Select
        If Left(command, 1) <> "V" Then Refused = False
    End Sub

    ''' <summary>The analog input level scaled between the lower and upper limits set with the given letters.</summary>
    Private Function FromAnalog(ByVal axis As String, ByVal lower As String, ByVal upper As String) As String
        Dim low As Long = CLng(Val(Setting(axis, lower)))
        Return CStr(low + (CLng(Val(Setting(axis, upper))) - low) * Analog \ 255)
    End Function

    ''' <summary>
    ''' G moves by the pending index (N) in the set direction, or to the pending position (P);
    ''' the encoder follows the steps.
    ''' </summary>
    Private Sub Move(ByVal axis As String)
        If Not Pending.ContainsKey(axis) OrElse Not IsNumeric(Setting(axis, Pending(axis))) Then Return
        Dim position As Long = CLng(Setting(axis, "Z"))
        Dim target As Long = CLng(Setting(axis, Pending(axis)))
        If Pending(axis) = "N" Then target = position + If(Setting(axis, "+") = "0", -target, target)
        Settings(axis & "Z") = CStr(target)
        Settings(axis & "EP") = CStr(CLng(Setting(axis, "EP")) + target - position)
    End Sub
End Class
