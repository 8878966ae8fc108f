''' <summary>The licence serial check behind job 1: bad serials are refused, so demo mode stays.</summary>
Public Class LicenceTests

    <Theory>
    <InlineData("")>
    <InlineData("C4AB-4343-XX0E")>
    <InlineData("C4A-4343-XX0E-ABCD")>
    <InlineData("D4AB-4343-XX0E-ABCD")>
    <InlineData("C4AB-0000-XX00-ABCD")>
    <InlineData("C4AB-4344-XX0F-ABCD")>
    <InlineData("C4AB-4343-XX0F-ABCD")>
    <InlineData("C4AB-4343-XXZZ-ABCD")>
    <InlineData("C4AB-4343-X-ABCD")>
    Public Sub CheckLicenseValue_RefusesBadSerials(serial As String)
        Assert.False(New MelneTor.ClassLicense20().CheckLicenseValue(serial))
    End Sub

    <Fact>
    Public Sub CheckLicenseFile_WithoutFileIsFalse()
        Assert.False(File.Exists(MelneTor.Form1.FileSerialNo))
        Assert.False(New MelneTor.ClassLicense20().CheckLicenseFile())
    End Sub
End Class
