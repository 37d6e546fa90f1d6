Imports Microsoft.Win32

' evnefen.Address against the postcode data it ships (postcode.vdb3, with the sample postcode AB106AA), here where
' no licence value is set: every look-up stays behind the licence check.
Public Class AddressTests

    Private Const Key As String = "HKEY_CLASSES_ROOT\VirtualStore\MACHINE\SOFTWARE\EVNEFEN"
    Private ReadOnly data As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "postcode.vdb3")

    Public Sub New()
        ' Mono keeps its registry in files: this run gets its own. The test host's base directory has no trailing
        ' "/", which Address's fallback path needs, so the "Db" value names the shipped data, as an installation does.
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", AppDomain.CurrentDomain.BaseDirectory & "/registry")
        Registry.SetValue(Key, "Db", data)
    End Sub

    <Fact>
    Public Sub PostcodeLookupAnswersLicenceExpired()
        Dim answer As String = New evnefen.Address().Get_address_list_postcode("AB10 6AA", "", "")
        Assert.StartsWith("error Your EvneFen licence has expired.", answer)
    End Sub

    <Fact>
    Public Sub LicenceRulesHoldWithoutALicenceValue()
        Dim a As New evnefen.Address()
        Assert.Equal("", a.lookup_path("val"))
        Assert.Equal(0S, a.check_expire_date())
        Assert.Equal(0S, a.days_remaining())
        Assert.Equal(0S, a.check_product())
        Assert.StartsWith("error Your EvneFen licence has expired.", a.Get_premises("AB106AA", True))
        Assert.StartsWith("error Your EvneFen licence has expired.", a.Get_address_list_postcode_premises("AB106AA"))
    End Sub

    <Fact>
    Public Sub ChecksAnswerFromTheShippedData()
        Dim a As New evnefen.Address()
        Assert.Equal(data, a.lookup_path("Db"))
        Assert.Equal(1S, a.check_installation())
        Assert.Equal(2S, a.check_db())
        Assert.Equal(2S, a.checkmode())
        ' No "Db" value: the default path, which is not installed here.
        Registry.SetValue(Key, "Db", "")
        Assert.Equal("C:\EvneFen\postcode.vdb3", a.lookup_path())
        Assert.Equal(0S, a.check_installation())
    End Sub

End Class
