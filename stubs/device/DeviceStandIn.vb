' Stand-in for the light controller, a device that can't be had here; not the device's own
' firmware. A console program that serves the program's serial protocol on one end of a
' pseudo-terminal pair: it answers the handshake and IR*, checks framed commands against its ID
' and their FCS (silent on either fault), and keeps the 16-bit registers in a map.
' Usage: DeviceStandIn <port> [<ID, two hex digits>]
Imports System.Collections.Generic
Imports System.IO.Ports

Module DeviceStandIn
    Private id As Integer = 1
    Private ReadOnly words As New Dictionary(Of Integer, Integer)
    Private ReadOnly bytes As New Dictionary(Of Integer, Integer)
    Private calibratingPolls As Integer

    Sub Main(ByVal args() As String)
        If args.Length > 1 Then id = CInt("&H" & args(1))
        ' Working brightness 100.0%, fades 1.50 s and 5.00 s, and the like, so that a first Read
        ' Settings shows something.
        Dim initial() As Integer = {&H1, 1000, &H2, 100, &H3, 150, &H4, 500, &H5, 500, &H6, 167, _
            &H7, 50, &H8, 150, &H9, 20, &HB, &H55AA, &HC, 30, &HD, &HFF88, &HF, 100, &H10, 600, _
            &H12, 1000, &H59, 250, &H5A, 120, &H5B, 100, &H5D, 0, &H5F, 800}
        For i As Integer = 0 To initial.Length - 1 Step 2
            words(initial(i)) = initial(i + 1)
        Next

        Dim port As New SerialPort(args(0), 38400, Parity.None, 8, StopBits.One)
        port.Open()
        Dim line As String = ""
        Do
            Dim b As Integer = port.ReadByte()
            If b = 5 Then
                port.Write(Chr(5))
            ElseIf b = 13 Then
                Dim reply As String = answer(line)
                If reply <> "" Then port.Write(reply & vbCr)
                line = ""
            ElseIf b <> 10 Then
                line = line & Chr(b)
            End If
        Loop
    End Sub

    Function hexN(ByVal value As Integer, ByVal digits As Integer) As String
        Return Right(New String("0"c, digits) & Hex(value), digits)
    End Function

    ' The reply to one line, or "" for none.
    Function answer(ByVal line As String) As String
        If line = "IR*" Then Return "IR" & hexN(id, 2)
        If Len(line) < 6 Or Left(line, 1) <> "@" Or Right(line, 1) <> "*" Then Return ""

        Dim fcs As Integer = 0
        For i As Integer = 1 To Len(line) - 3
            fcs = fcs Xor Asc(Mid(line, i, 1))
        Next
        If Mid(line, Len(line) - 2, 2) <> hexN(fcs, 2) Or Mid(line, 2, 2) <> hexN(id, 2) Then Return ""

        Dim cmd As String = Mid(line, 4, Len(line) - 6)
        Dim frame As String = "@" & hexN(id, 2)
        Dim address As Integer = CInt(Val("&H" & Mid(cmd, 4, 4)))
        Select Case Left(cmd, 3)
            Case "RXI"
                Dim data As String = ""
                For i As Integer = 0 To CInt(Val("&H" & Mid(cmd, 8, 2))) - 1
                    Dim word As Integer = 0
                    words.TryGetValue(address + i, word)
                    data = data & hexN(word, 4)
                Next
                Return frame & "RXI" & data & "*"
            Case "WXI", "WVD"
                Dim data As String = Mid(cmd, If(Left(cmd, 3) = "WXI", 10, 8))
                For i As Integer = 0 To Len(data) \ 4 - 1
                    words(address + i) = CInt(Val("&H" & Mid(data, 4 * i + 1, 4))) And &HFFFF
                Next
                Return frame & Left(cmd, 3) & "*"
            Case "RR0"
                ' A calibration reports bit &H10 for a few polls, then bit &H20 for done.
                Dim status As Integer = If(calibratingPolls > 0, &H10, &H20)
                If calibratingPolls > 0 Then calibratingPolls = calibratingPolls - 1
                Return frame & "RR" & hexN(status, 2) & "*"
            Case "RV$"
                Return frame & "RV$Calibrating, " & calibratingPolls & " steps left*"
        End Select
        Select Case Left(cmd, 2)
            Case "Wb"
                address = CInt(Val("&H" & Mid(cmd, 3, 4)))
                bytes(address) = CInt(Val("&H" & Mid(cmd, 7, 2)))
                If address = &H414 And bytes(address) = &HFF Then calibratingPolls = 3
                Return frame & "Wb*"
            Case "IW"
                Dim reply As String = frame & cmd & "*"
                id = CInt(Val("&H" & Mid(cmd, 3, 2)))
                Return reply
        End Select
        Return ""
    End Function
End Module
