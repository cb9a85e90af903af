Imports Microsoft.Win32

Public Class LicenceTests

    <Fact>
    Public Sub SerialCheckRefusesShortKeysForeignCharactersAndBrokenCrossChecks()
        ' Fifteen characters, one fewer than the other keys here.
        Assert.False(ECR.RegKey.isECSerialOk("ABFHBACBABCCECH"))
        Assert.False(ECR.RegKey.isECSerialOk("0000000000000000"))
        ' Every character is on its position's list, but letters 11, 15 and 16 break the
        ' cross-checks.
        Assert.False(ECR.RegKey.isECSerialOk("ABFHBACBABCCECHD"))
    End Sub

    <Fact>
    Public Sub StoredLicenceIsKeptButAWrongKeyReadsAsNotRegistered()
        Try
            ' The key is stored even though isECSerialOk refuses it, since the values read back
            ' below are unchanged.
            ECR.RegKey.srcPutIntoRegistery("JOHN SMITH", "ACME", "0000000000000000", "V.1.0")
            Dim lic As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\EasyCalorie\License")
            Assert.Equal(New Object() {"JOHN SMITH", "ACME", "0000000000000000", "V.1.0"}, _
                         New Object() {lic.GetValue("Name"), lic.GetValue("Company"), lic.GetValue("Key"), lic.GetValue("Version")})
            lic.Close()
            ' The stored key is checked again when it is read, so a bad key counts as
            ' unregistered.
            Assert.False(ECR.RegKey.isRegisteredSerialOk())
        Finally
            ' False suppresses the error for a missing key, so cleanup also runs when the write
            ' failed before creating it.
            Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\EasyCalorie", False)
        End Try
    End Sub

End Class
