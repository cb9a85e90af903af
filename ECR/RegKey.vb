' Stores licence details under HKEY_LOCAL_MACHINE and checks a 16-character serial against
' per-position character sets. srcPutIntoRegistery writes Name, Company, Key and Version to
' SOFTWARE\EasyCalorie\License. isRegisteredSerialOk later reads Key back from that same path and
' passes it to isECSerialOk, so the path and value names must stay in step between the two
' methods. isECSerialOk touches no registry and can validate any string on its own.
Imports Microsoft.Win32
Public Class RegKey
    '**********************************************************************
    ' Registration
    Shared Sub srcPutIntoRegistery(ByVal eclName As String, ByVal eclCompany As String, ByVal eclKey As String, ByVal eclVersion As String)
        Try
            ' CreateSubKey opens the key if it already exists, so registering again overwrites the
            ' four values rather than failing. Writing under LocalMachine usually needs
            ' administrative rights, and a denied write raises an exception that lands in the
            ' Catch below.
            Dim ECKey As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\EasyCalorie")
            Dim ECLicKey As RegistryKey = ECKey.CreateSubKey("License")
            ECLicKey.SetValue("Name", eclName)
            ECLicKey.SetValue("Company", eclCompany)
            ECLicKey.SetValue("Key", eclKey)
            ECLicKey.SetValue("Version", eclVersion)
            ECLicKey.Close()
        Catch ex As Exception
            ' Failure is only shown to the user, because the Sub returns nothing that tells the
            ' caller registration did not happen.
            MsgBox("Error: """ & ex.Message & """", MsgBoxStyle.Critical, "Registration error")
        End Try
    End Sub

    '**********************************************************************
    ' Verifies whether the software is registered or not.
    Shared Function isRegisteredSerialOk() As Boolean
        Try
            ' OpenSubKey returns Nothing when the key is absent, for example before any
            ' registration. The following GetValue then throws, and the Catch turns that into
            ' False.
            Dim ECLicKey As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\EasyCalorie\License")
            Dim eclName As String = CStr(ECLicKey.GetValue("Name", "None"))
            Dim eclCompany As String = CStr(ECLicKey.GetValue("Company", "None"))
            ' A missing Key value comes back as "None", which is shorter than 16 characters and so
            ' fails validation.
            Dim eclSerial As String = CStr(ECLicKey.GetValue("Key", "None"))
            ECLicKey.Close()
            If isECSerialOk(eclSerial) Then
                isRegisteredSerialOk = True
            Else
                isRegisteredSerialOk = False
            End If
        Catch e As Exception
            ' Any registry or conversion failure counts as not registered instead of propagating
            ' to the caller.
            isRegisteredSerialOk = False
        End Try
    End Function

    '**********************************************************************
    ' Verifies whether the serial number is correct
    Shared Function isECSerialOk(ByVal sn As String) As Boolean
        ' The upper bound of 16 gives indices 0 to 16. Index 0 stays unused so that positions line
        ' up with Mid's 1-based character numbering.
        Dim SerialN(16) As String
        ' Each LetterNArray lists the characters allowed at serial position N. The entries within
        ' one array are distinct, so a position can add at most 1 to NbrOk.
        Dim Letter1Array As String() = New String() {"A", "B", "E", "H", "J", "L", "P", "Q", "T", "V", "W", "1", "2", "4", "5", "6", "8"}
        Dim Letter2Array As String() = New String() {"B", "G", "I", "N", "Q", "X", "Z", "2", "5", "6", "8"}
        Dim Letter3Array As String() = New String() {"F", "M", "N", "S", "U", "X", "Y", "1", "2", "3", "5", "7", "8"}
        Dim Letter4Array As String() = New String() {"H", "M", "R", "U", "4", "6", "8", "9"}
        Dim Letter5Array As String() = New String() {"B", "C", "G", "J", "L", "N", "R", "T", "Y", "1", "2", "3", "5", "7"}
        Dim Letter6Array As String() = New String() {"A", "F", "J", "N", "Q", "R", "T", "W", "6", "7"}
        Dim Letter7Array As String() = New String() {"C", "D", "G", "H", "K", "V", "2", "4", "9"}
        Dim Letter8Array As String() = New String() {"B", "M", "P", "S", "U", "V", "X", "Z", "4", "6", "7", "8"}
        Dim Letter9Array As String() = New String() {"A", "D", "F", "J", "M", "N", "P", "S", "U", "V", "1", "3", "5", "9"}
        Dim Letter10Array As String() = New String() {"B", "H", "L", "R", "V", "W", "Y", "3", "5", "8"}
        Dim Letter11Array As String() = New String() {"B", "C", "F", "I", "K", "M", "Q", "R", "U", "W", "X", "2", "3", "5", "6", "7", "9"}
        Dim Letter12Array As String() = New String() {"C", "D", "E", "K", "Q", "S", "W", "Y", "Z", "2", "3", "4", "6", "7", "9"}
        Dim Letter13Array As String() = New String() {"E", "G", "J", "K", "M", "Q", "S", "U", "W", "Z", "1", "3", "4", "7"}
        Dim Letter14Array As String() = New String() {"C", "D", "F", "G", "2", "8", "9"}
        Dim Letter15Array As String() = New String() {"A", "F", "H", "M", "P", "W", "Y", "1", "4", "5", "7"}
        Dim Letter16Array As String() = New String() {"C", "D", "H", "K", "M", "O", "S", "U", "Z", "2", "3", "4", "6", "8"}

        ' NbrOk counts passed checks and must equal exactly 16 at the end for the serial to be
        ' accepted.
        Dim NbrOk As Integer : NbrOk = 0
        Dim LoopCnt As Byte
        Dim IteratorSN As Byte
        ' Shorter strings are rejected here. Longer strings are judged only on their first 16
        ' characters, because the loop never reads beyond position 16.
        If Len(sn) < 16 Then
            isECSerialOk = False
            Exit Function
        End If
        ' This is a provisional result that the final If always overwrites.
        isECSerialOk = True
        For IteratorSN = 1 To 16
            ' Mid extracts the single character at this 1-based position, and it is kept in
            ' SerialN for the relation checks after the loop.
            SerialN(IteratorSN) = Mid(sn, IteratorSN, 1)
            Select Case IteratorSN
                Case 1
                    For LoopCnt = 0 To Letter1Array.Length - 1
                        ' Each matching entry adds one. A character found in none of the entries
                        ' adds nothing for this position.
                        If SerialN(IteratorSN) = Letter1Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
                Case 2
                    For LoopCnt = 0 To Letter2Array.Length - 1
                        If SerialN(IteratorSN) = Letter2Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
                Case 3
                    For LoopCnt = 0 To Letter3Array.Length - 1
                        If SerialN(IteratorSN) = Letter3Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
                Case 4
                    For LoopCnt = 0 To Letter4Array.Length - 1
                        If SerialN(IteratorSN) = Letter4Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
                Case 5
                    For LoopCnt = 0 To Letter5Array.Length - 1
                        If SerialN(IteratorSN) = Letter5Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
                Case 6
                    For LoopCnt = 0 To Letter6Array.Length - 1
                        If SerialN(IteratorSN) = Letter6Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
                Case 7
                    For LoopCnt = 0 To Letter7Array.Length - 1
                        If SerialN(IteratorSN) = Letter7Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
                Case 8
                    For LoopCnt = 0 To Letter8Array.Length - 1
                        If SerialN(IteratorSN) = Letter8Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
                Case 9
                    For LoopCnt = 0 To Letter9Array.Length - 1
                        If SerialN(IteratorSN) = Letter9Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
                Case 10
                    For LoopCnt = 0 To Letter10Array.Length - 1
                        If SerialN(IteratorSN) = Letter10Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
                Case 11
                    For LoopCnt = 0 To Letter11Array.Length - 1
                        If SerialN(IteratorSN) = Letter11Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
                Case 12
                    For LoopCnt = 0 To Letter12Array.Length - 1
                        If SerialN(IteratorSN) = Letter12Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
                Case 13
                    For LoopCnt = 0 To Letter13Array.Length - 1
                        If SerialN(IteratorSN) = Letter13Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
                Case 14
                    For LoopCnt = 0 To Letter14Array.Length - 1
                        If SerialN(IteratorSN) = Letter14Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
                Case 15
                    For LoopCnt = 0 To Letter15Array.Length - 1
                        If SerialN(IteratorSN) = Letter15Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
                Case 16
                    For LoopCnt = 0 To Letter16Array.Length - 1
                        If SerialN(IteratorSN) = Letter16Array(LoopCnt) Then NbrOk += CByte(1)
                    Next
            End Select
        Next IteratorSN

        'Verify letter 11 is the character after letter 1
        If Asc(SerialN(1)) + 1 <> Asc(SerialN(11)) Then NbrOk -= CByte(1)

        'Verify letter 15 is the character before letter 2
        If Asc(SerialN(2)) - 1 <> Asc(SerialN(15)) Then NbrOk -= CByte(1)

        'Verify letter 16 is the character after letter 5
        If Asc(SerialN(5)) + 1 <> Asc(SerialN(16)) Then NbrOk -= CByte(1)
        ' Worked count: if every position is in its set, the loop yields 16. Each failed relation
        ' check above subtracts one, so 16 is reached only when all positions match and all three
        ' relations hold. For example, a single failed relation leaves 15, and the serial is
        ' rejected. Asc compares character codes, so "character after" means a code exactly one
        ' higher, as with 65 followed by 66.
        If NbrOk <> 16 Then
            isECSerialOk = False
        Else
            isECSerialOk = True
        End If
    End Function

End Class
