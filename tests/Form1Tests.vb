''' <summary>
''' Tests Form1 through its real controls: each test creates a form, drives it, then reads label
''' texts by control name through the Testo helper. The uptime tests show the form and wait in
''' AttendiTimer until the form's timer rewrites lblTempoPC, then check the upper panel. One of them
''' first rewrites the private dblStart and datOffset fields to simulate an older start. The
''' difference tests set both date pickers through Confronta and check the lower panel's years,
''' months, days and wording.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' A name with no matching control makes the indexer return Nothing, so reading Text throws
    ''' instead of returning an empty string.
    ''' </summary>
    Private Shared Function Testo(ByVal form As Form1, ByVal nome As String) As String
        Return form.Controls(nome).Text
    End Function

    ''' <summary>
    ''' Callers read the labels right after setting the pickers, without pumping messages, so the
    ''' values are checked exactly as the form leaves them after the two assignments.
    ''' </summary>
    Private Shared Sub Confronta(ByVal form As Form1, ByVal data1 As Date, ByVal data2 As Date)
        CType(form.Controls("DateTimePicker1"), DateTimePicker).Value = data1
        CType(form.Controls("DateTimePicker2"), DateTimePicker).Value = data2
    End Sub

    ' Pumps the shown form's messages until the timer has written lblTempoPC again.
    Private Shared Sub AttendiTimer(ByVal form As Form1)
        ' Clearing the label first makes the loop wait for a fresh write, not text left by an
        ' earlier tick.
        form.Controls("lblTempoPC").Text = ""
        ' The ten-second cap ends the wait even if the timer never fires; the assertions then fail
        ' instead of hanging.
        Dim limite As Date = Date.Now.AddSeconds(10)
        Do Until Testo(form, "lblTempoPC").StartsWith("PC avviato da: ") OrElse Date.Now > limite
            ' The timer's ticks arrive as messages on this thread, so they are dispatched here;
            ' Sleep keeps the loop from spinning.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    <Fact>
    Public Sub Start_OpensTheWindow()
        Using form As New Form1()
            form.Show()
            Application.DoEvents()
            Assert.True(form.Visible)
            Assert.Equal("Il tempo e le date", form.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Uptime_TimerFillsThePanel()
        Using form As New Form1()
            form.Show()
            AttendiTimer(form)
            Assert.StartsWith("PC avviato da: ", Testo(form, "lblTempoPC"))
            Assert.StartsWith("data e ora di avvio: ", Testo(form, "lblStartNow"))
            Assert.Equal("0", Testo(form, "lblGGTotApp"))
            Assert.Equal("00", Testo(form, "lblGGApp"))
            Assert.Equal("0", Testo(form, "lblAAApp"))
            ' Digits, then a dot or comma depending on the culture's decimal separator, then
            ' exactly three decimals.
            Assert.Matches("^\d+[.,]\d{3}$", Testo(form, "lblSSApp"))
            Assert.Contains("0 Settimane e 0 Giorni", Testo(form, "lblDiffEstesa"))
        End Using
    End Sub

    ' Started the day before yesterday at 23:59:59: more than one day and less than two have
    ' passed, and the time of day is before the start's.
    <Fact>
    Public Sub Uptime_BeforeTheStartTimeOfDay_CountsOneWholeDay()
        Using form As New Form1()
            form.Show()
            ' If today is 10 March, the start is 8 March at 23:59:59, so the elapsed time is
            ' between one and two days.
            Dim avvio As Date = Date.Today.AddDays(-1).AddSeconds(-1)
            Dim campi As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
            ' The start is stored as an OLE Automation date; it is overwritten after Show so the
            ' next tick uses it.
            GetType(Form1).GetField("dblStart", campi).SetValue(form, avvio.ToOADate)
            ' Only the start's time of day is kept, carried on a Date at day zero.
            GetType(Form1).GetField("datOffset", campi).SetValue(form, New Date(avvio.TimeOfDay.Ticks))
            AttendiTimer(form)
            Assert.Equal("1", Testo(form, "lblGGTotApp"))
            Assert.Equal("01", Testo(form, "lblGGApp"))
            Assert.Contains("0 Settimane e 1 Giorni,", Testo(form, "lblDiffEstesa"))
            Assert.EndsWith("in giorni totali: 1 Giorni", Testo(form, "lblDiffEstesa"))
            Assert.Contains(" - data e ora attuale: " & FormatDateTime(Date.Today, vbShortDate) & " ", Testo(form, "lblStartNow"))
        End Using
    End Sub

    <Fact>
    Public Sub Differenza_PickersFillTheLowerPanel()
        Using form As New Form1()
            ' 366 days of leap-year 2020 plus 40 give 406 days, exactly 58 weeks, and 13 months
            ' and 9 days.
            Confronta(form, #1/1/2020#, #2/10/2021#)
            Assert.Equal("1", Testo(form, "lblAADiff"))
            Assert.Equal("01", Testo(form, "lblMEDiff"))
            Assert.Equal("09", Testo(form, "lblGGDiff"))
            Assert.Equal("tempo calcolato in settimane: 58 Settimane e 0 Giorni" & vbCrLf & "in mesi: 13 Mesi e 9 Giorni" & vbCrLf & "in giorni totali: 406 Giorni", Testo(form, "lblDiffEstesa2"))
        End Using
    End Sub

    <Fact>
    Public Sub Differenza_BorrowsAMonth_InEitherOrder()
        Using form As New Form1()
            ' The day part 5 − 20 is negative, so a month is borrowed, giving 1 month and 16 days;
            ' reversing the pickers must give the same result.
            Confronta(form, #1/20/2021#, #3/5/2021#)
            Dim estesa As String = Testo(form, "lblDiffEstesa2")
            Assert.Equal("0 01 16", Testo(form, "lblAADiff") & " " & Testo(form, "lblMEDiff") & " " & Testo(form, "lblGGDiff"))
            Confronta(form, #3/5/2021#, #1/20/2021#)
            Assert.Equal("0 01 16", Testo(form, "lblAADiff") & " " & Testo(form, "lblMEDiff") & " " & Testo(form, "lblGGDiff"))
            Assert.Equal(estesa, Testo(form, "lblDiffEstesa2"))
        End Using
    End Sub

    ' 2 Jan 2021 is a Saturday: one week boundary is crossed in one day.
    <Fact>
    Public Sub Differenza_WeekBoundary_AndSingularWords()
        Using form As New Form1()
            Confronta(form, #1/2/2021#, #1/3/2021#)
            Assert.Equal("tempo calcolato in settimane: 0 Settimane e 1 Giorno" & vbCrLf & "in mesi: 0 Mesi e 1 Giorno" & vbCrLf & "in giorni totali: 1 Giorno", Testo(form, "lblDiffEstesa2"))
            ' Seven days make one whole week, which uses the singular word.
            Confronta(form, #1/3/2021#, #1/10/2021#)
            Assert.StartsWith("tempo calcolato in settimane: 1 Settimana e 0 Giorni" & vbCrLf, Testo(form, "lblDiffEstesa2"))
            ' February 2021 has 28 days, so this is exactly one month.
            Confronta(form, #2/1/2021#, #3/1/2021#)
            Assert.Contains(vbCrLf & "in mesi: 1 Mese e 0 Giorni" & vbCrLf, Testo(form, "lblDiffEstesa2"))
        End Using
    End Sub

    <Fact>
    Public Sub Differenza_AnniversaryOnlyOnWholeYears()
        Using form As New Form1()
            ' The form is shown here because a control on a form that was never shown reports
            ' Visible as False, which would make the first assertion fail.
            form.Show()
            Confronta(form, #3/15/2020#, #3/15/2023#)
            Assert.True(form.Controls("lblAnniversario").Visible)
            Confronta(form, #3/15/2020#, #3/16/2023#)
            Assert.False(form.Controls("lblAnniversario").Visible)
            ' Equal dates give zero whole years, which does not count as an anniversary.
            Confronta(form, #3/16/2023#, #3/16/2023#)
            Assert.False(form.Controls("lblAnniversario").Visible)
        End Using
    End Sub

End Class
