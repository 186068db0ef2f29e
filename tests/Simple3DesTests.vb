''' <summary>
''' Checks that EncryptData gives the same text for the same key and input, a different text under
''' another key, and no quote for this input, and that DecryptData restores the input;
''' GetChineseSpell gives one initial per hanzi and passes other characters through.
''' </summary>
Public Class Simple3DesTests

    <Fact>
    Public Sub EncryptData_IsDeterministic_AndDecryptDataReversesIt()
        Dim name As String = "头痛_发热 38.5℃ abc"
        Dim stored As String = wrapper.EncryptData(name)
        Assert.Equal(stored, New Simple3Des(EncryptionKey).EncryptData(name))
        Assert.NotEqual(stored, New Simple3Des("another key").EncryptData(name))
        Assert.DoesNotContain("'", stored)
        Assert.Equal(name, wrapper.DecryptData(stored))
    End Sub

    <Fact>
    Public Sub GetChineseSpell_GivesOneInitialPerHanzi_AndPassesOtherCharactersThrough()
        Assert.Equal("GMabFR1", Simple3Des.GetChineseSpell("感冒ab发热1"))
    End Sub

End Class
