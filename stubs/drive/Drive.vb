' Stand-in for the MBC20 drive (a device, not rebuilt here): just enough of its ASCII protocol for
' MBC20WIN's own code to run through every job. It reads "@<address><command>" lines on stdin,
' answers only the queries that the program reads, on stdout, and logs each received line on
' stderr. start-drive.sh puts it behind a pty with socat.

Module Drive

    ReadOnly Defaults As New Dictionary(Of String, String) From {
        {"BS", "200"}, {"L", "1000"}, {"MS", "2000"}, {"BA", "100"}, {"MA", "200"}, {"BD", "100"},
        {"MD", "200"}, {"TR", "10"}, {"TH", "5"}, {"/", "8"}, {"T", "1"}, {"D", "1"}, {"EA", "0"},
        {"ED", "10"}, {"EM", "20"}, {"ER", "3"}, {"EW", "10"}, {"N", "0"}, {"I", "_"}}
    ' The settings that a V query returns by name, one set for each of the three profiles.
    ReadOnly Profiles(2) As Dictionary(Of String, String)
    Dim address As Integer = 0
    Dim selected As Integer = 0
    Dim saved As Boolean = False
    ' The VS bit mask: 8 soft reference inputs, 4 home encoder at startup, 2 autostart, 1 zero encoder.
    Dim systemFlags As Integer = 0
    Dim position As Long = 0
    Dim encoderPosition As Long = 0
    Dim target As Long = 0

    Sub Main()
        For i As Integer = 0 To 2
            Profiles(i) = New Dictionary(Of String, String)(Defaults)
        Next
        Dim line As String = Console.In.ReadLine()
        Do While line IsNot Nothing
            Console.Error.WriteLine(line)
            Dim reply As String = Handle(line.Trim())
            If reply IsNot Nothing Then
                Console.Out.Write(reply & vbCrLf)
                Console.Out.Flush()
            End If
            line = Console.In.ReadLine()
        Loop
    End Sub

    ''' <summary>
    ''' Carries out one command line and returns its reply, or Nothing where the drive says nothing.
    ''' </summary>
    Function Handle(line As String) As String
        If Not line.StartsWith("@") Then Return Nothing
        Dim i As Integer = 1
        Do While i < line.Length AndAlso Char.IsDigit(line(i))
            i += 1
        Loop
        Dim lineAddress As Integer
        If Not Integer.TryParse(line.Substring(1, i - 1), lineAddress) OrElse lineAddress <> address Then Return Nothing
        Dim cmd As String = line.Substring(i)
        Dim p As Dictionary(Of String, String) = Profiles(selected)

        If cmd = "@" Then Return If(saved, "1", "0")
        If cmd.StartsWith("~") Then
            Integer.TryParse(cmd.Substring(1), address)
            Return Nothing
        End If
        If cmd.StartsWith("V") Then Return Query(cmd.Substring(1), p)
        If cmd.StartsWith("SP") Then
            Integer.TryParse(cmd.Substring(2), selected)
            Return CStr(selected)
        End If

        Select Case cmd
            ' With no power cycle here, a saved configuration is never read back: saving only
            ' changes the reply to "@".
            Case "SVP", "SV"
                saved = True
            Case "FRS"
                Profiles(selected) = New Dictionary(Of String, String)(Defaults)
            Case "FRH"
                For n As Integer = 0 To 2
                    Profiles(n) = New Dictionary(Of String, String)(Defaults)
                Next
                systemFlags = 0
                saved = False
            Case "T0", "T1"
                p("T") = cmd.Substring(1)
            Case "DF"
                p("D") = "1"
            Case "DR"
                p("D") = "0"
            Case "GP"
                MoveBy(target - position)
            Case "GN"
                MoveBy(If(p("D") = "0", -1, 1) * CLng(p("N")))
            Case "H0", "H1", "H2"
                MoveBy(-position)
            Case "S", ".", ","
            Case "R0", "R1"
                SetFlag(8, cmd)
            Case "EH0", "EH1"
                SetFlag(4, cmd)
            Case "A0", "A1"
                SetFlag(2, cmd)
            Case "EZ0", "EZ1"
                SetFlag(1, cmd)
            Case Else
                SetValue(cmd, p)
        End Select
        Return Nothing
    End Function

    Function Query(name As String, p As Dictionary(Of String, String)) As String
        Select Case name
            Case "Z"
                Return CStr(position)
            Case "EP"
                Return CStr(encoderPosition)
            Case "?"
                Return CStr(selected)
            Case "P"
                Return p("I")
            Case "S"
                Return CStr(systemFlags)
        End Select
        If p.ContainsKey(name) Then Return p(name)
        Return Nothing
    End Function

    ''' <summary>
    ''' A setting: its mnemonic, then its value, as in "BS500", "/16" or "IN500".
    ''' </summary>
    Sub SetValue(cmd As String, p As Dictionary(Of String, String))
        For Each name As String In New String() {"BS", "MS", "BA", "MA", "BD", "MD", "TR", "TH", "EA", "ED", "EM", "ER", "EW", "EO", "ET", "L", "/", "N", "Z", "P", "I"}
            If cmd.StartsWith(name) Then
                Dim value As String = cmd.Substring(name.Length)
                Select Case name
                    Case "EO"
                        MoveBy(CLng(value) * 200 * CLng(p("/")))
                    Case "ET"
                        If (CInt(value) And 1) = 1 Then position = 0
                        encoderPosition = 0
                    Case "Z"
                        position = CLng(value)
                    Case "P"
                        target = CLng(value)
                    Case Else
                        p(name) = value
                End Select
                Return
            End If
        Next
    End Sub

    Sub MoveBy(steps As Long)
        position += steps
        encoderPosition += steps
    End Sub

    Sub SetFlag(bit As Integer, cmd As String)
        If cmd.EndsWith("1") Then
            systemFlags = systemFlags Or bit
        Else
            systemFlags = systemFlags And Not bit
        End If
    End Sub

End Module
