' Stand-in for the Ambient Orb lamp, a device this machine lacks. It plays the lamp on the far end
' of a pseudo-terminal linked as the program's serial port (COM1 in the current folder unless
' --port= says otherwise), keeps that terminal open across the program's opens and closes, logs
' every command it receives, and answers ~I with its own details. Options: --port=, --serial= (9
' characters), --product=, --version=, --pager=T|F and --copyright=.
' The program that opens the port needs modemlines.so (modemlines.c) in LD_PRELOAD.
Imports System.Runtime.InteropServices

Module Orb
    Private Declare Function posix_openpt Lib "libc" (ByVal flags As Integer) As Integer
    Private Declare Function grantpt Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function unlockpt Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function ptsname Lib "libc" (ByVal fd As Integer) As IntPtr
    Private Declare Function open Lib "libc" (ByVal path As String, ByVal flags As Integer) As Integer
    Private Declare Function tcgetattr Lib "libc" (ByVal fd As Integer, ByVal termios As Byte()) As Integer
    Private Declare Sub cfmakeraw Lib "libc" (ByVal termios As Byte())
    Private Declare Function tcsetattr Lib "libc" (ByVal fd As Integer, ByVal action As Integer, ByVal termios As Byte()) As Integer
    Private Declare Function symlink Lib "libc" (ByVal target As String, ByVal link As String) As Integer
    Private Declare Function read Lib "libc" (ByVal fd As Integer, ByVal buffer As Byte(), ByVal count As IntPtr) As IntPtr
    Private Declare Function write Lib "libc" (ByVal fd As Integer, ByVal buffer As Byte(), ByVal count As IntPtr) As IntPtr

    Private Const O_RDWR As Integer = 2
    Private Const O_NOCTTY As Integer = &H100

    Private master As Integer
    Private brightness As Integer = 1

    Public Sub Main(ByVal args() As String)
        Dim port As String = Setting(args, "port", "COM1")
        Dim serial As String = Setting(args, "serial", "ORB123456").PadRight(9).Substring(0, 9)
        Dim product As Integer = CInt(Setting(args, "product", "1"))
        Dim version As Integer = CInt(Setting(args, "version", "2"))
        Dim pager As String = Setting(args, "pager", "F")
        Dim copyright As String = Setting(args, "copyright", "Orb stand-in")

        master = posix_openpt(O_RDWR Or O_NOCTTY)
        If master < 0 OrElse grantpt(master) <> 0 OrElse unlockpt(master) <> 0 Then Throw New Exception("No pseudo-terminal")
        Dim slavePath As String = Marshal.PtrToStringAnsi(ptsname(master))
        ' Holding the slave side open keeps the master readable while the program closes the port.
        Dim slave As Integer = open(slavePath, O_RDWR Or O_NOCTTY)
        Dim termios(255) As Byte
        tcgetattr(slave, termios)
        cfmakeraw(termios)
        tcsetattr(slave, 0, termios)
        IO.File.Delete(port)
        If symlink(slavePath, port) <> 0 Then Throw New Exception("Cannot link " & port)
        Log("Orb stand-in on " & port & " (" & slavePath & ")")

        Do
            If ReadByte() <> AscW("~") Then Continue Do
            Dim command As Char = ChrW(ReadByte())
            Select Case command
                Case "G"c
                    Dim argument As Char = ChrW(ReadByte())
                    Log("~G" & argument & IIf(argument = "T"c, ": clear", ""))
                Case "R"c
                    brightness = ReadByte() - AscW("0")
                    Log("~R" & brightness & ": brightness " & brightness)
                Case "A"c
                    Dim period As Integer = ReadByte()
                    Dim offset As Integer = ReadByte()
                    Dim code As Integer = (period - 32) * 94 + (offset - 32)
                    Log(String.Format("~A period {0} offset {1}: colour {2}, blink {3}", period, offset, code Mod 37, code \ 37))
                Case "I"c
                    Dim reply As String = "!I" & ChrW(product \ 256) & ChrW(product Mod 256) & ChrW(version \ 256) & ChrW(version Mod 256) & _
                        serial & Space(8) & ChrW(brightness) & " " & pager & Space(3) & copyright
                    Dim bytes(reply.Length - 1) As Byte
                    For i As Integer = 0 To reply.Length - 1
                        bytes(i) = AscW(reply.Chars(i)) And &HFF
                    Next
                    write(master, bytes, New IntPtr(bytes.Length))
                    Log("~I: sent serial " & serial & ", brightness " & brightness)
                Case Else
                    Log("~" & command & ": unknown command")
            End Select
        Loop
    End Sub

    Private Function ReadByte() As Integer
        Dim buffer(0) As Byte
        If read(master, buffer, New IntPtr(1)).ToInt32() <> 1 Then Throw New Exception("Port closed")
        Return buffer(0)
    End Function

    Private Sub Log(ByVal line As String)
        Console.WriteLine(Now.ToString("HH:mm:ss") & " " & line)
    End Sub
End Module
