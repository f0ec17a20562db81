''' <summary>
''' The start page's ID, trial and usage period: a first start opens a month's trial, and an
''' ID reset made by CodeReset is what the next start reads.
''' </summary>
Public Class StartPageTests

    ''' <summary>
    ''' Removes the program's stored settings under Valratix. DeleteSetting throws ArgumentException
    ''' when the section does not exist, and that is ignored so a test can start from nothing.
    ''' </summary>
    Private Shared Sub ForgetId()
        Try
            DeleteSetting("Valratix")
        Catch ex As ArgumentException
        End Try
    End Sub

    <Fact>
    Public Sub FirstStartOpensAMonthsTrial()
        ForgetId()
        Dim seen = Ui.Run(Sub()
                              Dim page = Mitumori2.My.MyProject.Forms.StartPage
                              page.Show()
                              ' With no stored ID, the page opens a trial ending one month from
                              ' now, keeps the caution hidden and enables all four buttons.
                              Assert.Equal("試用期限：" & Format(DateAdd(DateInterval.Month, 1, Now), "yyyy/MM/dd"), page.lblUsingPeriod.Text)
                              Assert.False(page.lblCaution.Visible)
                              Assert.True(page.btnCreateFiles.Enabled AndAlso page.btnCollectFiles.Enabled AndAlso page.btnPrdSelect.Enabled AndAlso page.btnResult.Enabled)
                              page.Close()
                          End Sub)
        Assert.Empty(seen)
    End Sub

    <Fact>
    Public Sub StartAfterIdResetFindsThePeriodEnded()
        ForgetId()
        Dim seen = Ui.Run(Sub()
                              ' The reset as CodeReset's button makes it, with the error number StartPage shows.
                              Dim page = Mitumori2.My.MyProject.Forms.StartPage
                              page.lblErrNo.Text = "09"
                              Dim reset As New Mitumori2.CodeReset()
                              ' RegWrite is private, so it is called by reflection with the
                              ' current time, today, yesterday and "0". Yesterday is the end date
                              ' the page later shows.
                              Dim regWrite = GetType(Mitumori2.CodeReset).GetMethod("RegWrite", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                              regWrite.Invoke(reset, New Object() {CStr(Now), Format(Now, "yyyyMMdd"), Format(DateAdd(DateInterval.Day, -1, Now), "yyyyMMdd"), "0"})
                              reset.Dispose()
                              ' Disposing the default form makes the next My.Forms access build a
                              ' fresh StartPage, which reads the stored reset when it is shown.
                              page.Dispose()

                              page = Mitumori2.My.MyProject.Forms.StartPage
                              page.Show()
                              Assert.Equal("利用期間が終了しました。", page.lblCaution.Text)
                              Assert.True(page.lblCaution.Visible)
                              Assert.Equal("利用期限：" & Format(DateAdd(DateInterval.Day, -1, Now), "yyyy/MM/dd"), page.lblUsingPeriod.Text)
                              ' With the end date set to yesterday, the period has run out, so the
                              ' caution shows and all four buttons are disabled.
                              Assert.False(page.btnCreateFiles.Enabled OrElse page.btnCollectFiles.Enabled OrElse page.btnPrdSelect.Enabled OrElse page.btnResult.Enabled)
                              page.Close()
                          End Sub, "No")
        Assert.Empty(seen)
        ' Removes the reset so that later tests again see a first start.
        ForgetId()
    End Sub
End Class
