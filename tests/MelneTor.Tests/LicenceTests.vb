''' <summary>The licence serial check at start: bad serials are refused, so demo mode stays.</summary>
Public Class LicenceTests

    <Theory>
    <InlineData("C4AB-1111-XX00")>
    <InlineData("C4A-1111-XX00-ABCD")>
    <InlineData("D4AB-1111-XX00-ABCD")>
    <InlineData("C4AB-1111-XX00-ABCD")>
    Public Sub CheckLicenseValue_RefusesBadSerials(serial As String)
        Assert.False(New MelneTor.ClassLicense20().CheckLicenseValue(serial))
    End Sub

    <Fact>
    Public Sub CheckLicenseFile_WithoutFileIsFalse()
        Assert.False(File.Exists(MelneTor.Form1.FileSerialNo))
        Assert.False(New MelneTor.ClassLicense20().CheckLicenseFile())
    End Sub
End Class
