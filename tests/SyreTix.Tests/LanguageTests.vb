''' <summary>
''' Loads language files with readlng directly, outside any form, and checks which texts each load
''' leaves in publicvars.
''' </summary>
Public Class LanguageTests

    <Fact>
    Sub ReadlngFillsTheTextsAndKeepsThemWhenAFileIsMissing()
        Run(Sub()
                Global.SyreTix.xmllng.readlng("English")
                Assert.Equal("Start Selected CountDown", Global.SyreTix.publicvars.lbtnstart)
                Assert.Equal("Current version:", Global.SyreTix.publicvars.lupdcurrent)
                Assert.Equal("Options", Global.SyreTix.publicvars.lopztext)
                Assert.Equal("English", Global.SyreTix.publicvars.labtlang)
                Assert.ThrowsAny(Of Exception)(Sub() Global.SyreTix.xmllng.readlng("Klingon"))
                Assert.Equal("Start Selected CountDown", Global.SyreTix.publicvars.lbtnstart)
                ' Testish, written by Program, holds only Enabled and Selected, so keys it lacks
                ' become Nothing rather than keeping the English text.
                Global.SyreTix.xmllng.readlng("Testish")
                Assert.Equal("On duty", Global.SyreTix.publicvars.lenabled)
                Assert.Null(Global.SyreTix.publicvars.lbtnstart)
            End Sub)
    End Sub

End Class
