Imports R4TC

Public Class LanguageTests

    <Fact>
    Sub ChineseSettingGivesChineseCaptionsOnTheNextStartAndEnglishComesBack()
        ' The No answer goes to the reset prompt opened below.
        UI.Run(Sub()
                   Try
                       ' The language is set before the form is built, because captions are chosen
                       ' when the form starts.
                       R4TC.My.MySettings.Default.SettingLanguage = "zh-HK"
                       Dim f = UI.NewMain()
                       Assert.Equal("R4 主題製作工具", f.Text)
                       Assert.Equal("語言", f.mnuLang.Text)
                       Assert.Equal("標誌畫面", f.tbLogoScreen.Text)
                       Assert.Equal("新主題", f.btnNewTheme.Text)
                       Assert.Equal("裁剪至圖示框", f.cbCrop_Ico01.Text)
                       UI.Invoke(f, "btnNewTheme_Click", f.btnNewTheme, EventArgs.Empty)
                       ' Both the caption and the text of the prompt come out in Chinese.
                       Assert.Equal("確認|重設所有項目?", UI.Boxes(0))
                       UI.Close(f)

                       ' A second form, built after switching back, must show English captions
                       ' again.
                       R4TC.My.MySettings.Default.SettingLanguage = "en-US"
                       f = UI.NewMain()
                       Assert.Equal("R4 Theme Creator", f.Text)
                       Assert.Equal("Language", f.mnuLang.Text)
                       Assert.Equal("New theme", f.btnNewTheme.Text)
                       UI.Close(f)
                   Finally
                       R4TC.My.MySettings.Default.SettingLanguage = "en-US"
                       Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.GetCultureInfo("en-US")
                       Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo("en-US")
                   End Try
               End Sub, DialogResult.No)
    End Sub
End Class
