Public Class Form1

    '---------------------------------------------------------------
    'form di esempio che permette di visualizzare il tempo con
    'diversi tipi di conteggio e anche differenze tra date
    '---------------------------------------------------------------


    Dim datStart As Date
    Dim dblStart As Double
    Dim iGiorniStart As Integer
    Dim iAnniStart As Integer
    Dim iMesiStart As Integer

    Dim datOffset As Date

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'avvio del timer che aggiornerà il display
        Timer1.Enabled = True

        'imposto un timer di uptime
        dblStart = Now.ToOADate

        'e un orario di riferimento
        datOffset = TimeOfDay

        'acquisisco le date di partenza applicazione
        datStart = Now()
        iGiorniStart = Now.Day
        iMesiStart = Now.Month
        iAnniStart = Now.Year

        'itero il calcolo delle date per poterlo ripetere in futuro
        Calcola()

    End Sub

    ''' <summary>
    ''' Runs every 50 ms and rebuilds every value from Now, so no state carries over between ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim datNow As Date
        Dim datSwap As Date

        Dim iPartialDays As Integer
        Dim dblTotSec As Double
        Dim dblElapsedDays As Double
        Dim datLavorata As Date

        ' OADate values are in days, so this is elapsed time in days.
        dblElapsedDays = Now().ToOADate - dblStart

        'acquisisce la data di avvio
        datLavorata = Date.FromOADate(dblStart)

        'imposto un limite ai conteggi in caso di clock avanzato
        If TimeOfDay < datOffset Then
            ' TimeOfDay compares time only. Before the start's time of day, the end is moved back
            ' one day, so a day counts only after a full 24 hours. Example: started at 22:00, at
            ' 01:00 the next day this gives 0 days.
            datNow = Date.FromOADate(Now.ToOADate - 1)
        Else
            datNow = Now()
        End If


        'lancio la visualizzazione delle date
        lblStartNow.Text = "data e ora di avvio: " & FormatDateTime(datLavorata, vbGeneralDate) & " - data e ora attuale: " & FormatDateTime(Now(), vbGeneralDate)


        'inverto l'ordine delle date nel caso l'orologio fosse indietro
        If datLavorata > datNow Then
            ' The shifted end can fall before the start, as in the 22:00 case, so the order is
            ' restored to keep every count non-negative.
            datSwap = datLavorata
            datLavorata = datNow
            datNow = datSwap
        End If

        'calcolo in secondi millisecondi ecc della permanenza dell'applicazione nel tempo

        dblTotSec = (((Now.ToOADate) - dblStart) * 86400)

        'calcolo giorni

        lblGGTotApp.Text = Format(CLng(dblTotSec) \ 86400, "0")

        'calcolo ore

        lblOOApp.Text = Format(CLng(dblTotSec) \ 3600, "0")

        'calcolo minuti

        lblMIApp.Text = Format(CLng(dblTotSec) \ 60, "0")


        ' calcolo secondi e millisecondi

        lblSSApp.Text = Format(dblTotSec, ("0.000"))

        ' calcolo tempo totale trascorso espresso in ore minuti secondi

        lblTOTApp.Text = FormatDateTime(Date.FromOADate(dblElapsedDays), vbLongTime)

        'calcolo differenza data in mesi

        'inizialmente il parziale mesi è maggiore di uno in quanto si è appena passati
        'alla data successiva
        Dim iPartialMonths As Integer
        ' DateDiff by Month counts only month changes and ignores the day. Jan 31 to Feb 1 gives 1
        ' here, and the next step brings it to 0 months and 1 day.
        iPartialMonths = DateDiff(DateInterval.Month, datLavorata, datNow)

        'verifica se il primo calcolo è incompleto
        If datNow.Day < datLavorata.Day Then
            iPartialMonths -= 1
            ' Borrowed days are what is left of the start month plus the end day. Jan 20 to Mar 5
            ' gives 1 month and 31 - 20 + 5 = 16 days.
            iPartialDays = Date.DaysInMonth(datLavorata.Year, datLavorata.Month) - datLavorata.Day + datNow.Day
        Else
            iPartialDays = datNow.Day - datLavorata.Day
        End If


        'ora faccio il calcolo approssimato espresso in settimane
        Dim iPartialWeeksOfPartialMonths As Integer

        iPartialWeeksOfPartialMonths = iPartialDays \ 7

        'calcolo tempo totale segmentando le variabili a disposizione
        'calcolo delle settimane totali
        Dim iTotWeekOfAll As Integer
        ' DateDiff by WeekOfYear counts week boundaries crossed, not whole spans of seven days. So
        ' it can be one more than the day total divided by 7, and the remainder below is then
        ' negative.
        ' Both counts compare dates alone, as in Calcola: the shift above already leaves out a day
        ' that is not yet full.
        iTotWeekOfAll = DateDiff(DateInterval.WeekOfYear, datLavorata.Date, datNow.Date)

        'calcolo dei giorni totali
        Dim iTotDayOfAll As Integer
        iTotDayOfAll = DateDiff(DateInterval.Day, datLavorata.Date, datNow.Date)

        'scrivo giorni parziali e totali visualizzabili.
        'iPartialDays = Giorni parziali

        iPartialDays -= iPartialWeeksOfPartialMonths * 7

        Dim iTempFullDays As Integer
        ' This equals the leftover days after the whole months.
        iTempFullDays = iPartialWeeksOfPartialMonths * 7 + iPartialDays


        'calcolo giorni visualizzati real
        Dim iTotDayOfPartial As Integer
        iTotDayOfPartial = iTotDayOfAll - iTotWeekOfAll * 7

        'verifico la sussistenza dei giorni per il simulatore di anni del mese precedente
        If iTotDayOfPartial < 0 Then
            ' A single decrement is enough, since the boundary count is never more than one above
            ' the whole weeks. Example: Saturday to Sunday gives 1 week and -6 days, which becomes
            ' 0 weeks and 1 day.
            iTotWeekOfAll -= 1

            'ricalcolo il dtoday del mese precedente
            iTotDayOfPartial = iTotDayOfAll - iTotWeekOfAll * 7
        End If

        'anni e mesi vengono ricavati da iPartialMonths

        Dim iAllYYY As Integer
        ' Example: 27 months gives 2 years and 3 months.
        iAllYYY = iPartialMonths \ 12
        Dim iAllMMM As Integer
        iAllMMM = iPartialMonths - iAllYYY * 12

        'visualizzo
        lblGGApp.Text = Format(iTempFullDays, "00")
        lblMMApp.Text = Format(iAllMMM, "00")
        lblAAApp.Text = (CStr(iAllYYY))
        lblDiffEstesa.Text = "tempo calcolato in settimane e giorni: " & CStr(iTotWeekOfAll) & " Settimane e " & CStr(iTotDayOfPartial) & " Giorni," & vbCrLf & "in giorni totali: " & CStr(iTotDayOfAll) & " Giorni"

        'calcolo il tempo di attività del PC
        'acquisisco il conteggio dello Stopwatch che viene
        'azzerato all'avvio del sistema
        Dim iMS As Long
        ' Stopwatch counts from system start in 64 bits, so it does not wrap as the 32-bit
        ' TickCount does after about 24.9 days.
        iMS = Stopwatch.GetTimestamp * 1000 \ Stopwatch.Frequency

        Dim oRitorno As TimeSpan
        oRitorno = TimeSpan.FromMilliseconds(iMS)

        'lo USO PER IL COMPUTER STARTED
        Dim StrTimeOperativo As String
        StrTimeOperativo = oRitorno.Duration.ToString

        ' TimeSpan.ToString shows seven fraction digits, and none on a whole second, so these are
        ' added then. Cutting the last four keeps milliseconds: "01:02:03.4560000" becomes "01:02:03.456".
        If oRitorno.Milliseconds = 0 Then StrTimeOperativo &= ".0000000"
        lblTempoPC.Text = "PC avviato da: " & StrTimeOperativo.Substring(0, Len(StrTimeOperativo) - 4)

    End Sub


    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        Calcola()
    End Sub

    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        Calcola()
    End Sub

    Private Sub btnCalcola_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcola.Click

        Calcola()

    End Sub

    ''' <summary>
    ''' Fills the lower panel from the two pickers. It runs at load, on every picker change and on
    ''' the button.
    ''' </summary>
    Private Sub Calcola()


        Dim datLavorata As Date
        Dim datSwap As Date
        Dim iTempFullDays As Integer


        Dim iPartialDays As Integer

        Dim StrEtichettaGG As String
        Dim StrEtichettaGGFull As String

        Dim StrEtichettaGGP As String
        Dim StrEtichettaGGSettimane As String
        Dim StrEtichettaMesi As String
        Dim StrEtichettaSettimane As String

        'stinge le date da confrontare
        datLavorata = New Date(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month, DateTimePicker1.Value.Day)
        ' The time is dropped from both pickers so the day counts compare whole calendar days.
        Dim datNow As Date = New Date(DateTimePicker2.Value.Year, DateTimePicker2.Value.Month, DateTimePicker2.Value.Day)

        ' per maggior velocità
        StrEtichettaGG = " Giorni"
        StrEtichettaGGFull = " Giorni"

        StrEtichettaGGP = " Giorni"
        StrEtichettaGGSettimane = " Giorni"
        StrEtichettaMesi = " Mesi"
        StrEtichettaSettimane = " Settimane"

        'acquisisce valori positivo o spegativo di differenza a seconda della richiesta
        If datLavorata > datNow Then
            ' Putting the earlier date first keeps every difference non-negative, whichever picker
            ' holds it.
            datSwap = datLavorata
            datLavorata = datNow
            datNow = datSwap
        End If

        'calcolo differenza data in mesi

        'inizialmente il parziale mesi è maggiore di uno in quanto si è appena passati
        'alla data successiva
        Dim iMonths As Integer
        iMonths = DateDiff(DateInterval.Month, datLavorata, datNow)

        'verifica se il primo calcolo è incompleto
        If datNow.Day < datLavorata.Day Then
            iMonths -= 1
            iPartialDays = Date.DaysInMonth(datLavorata.Year, datLavorata.Month) - datLavorata.Day + datNow.Day
        Else
            iPartialDays = datNow.Day - datLavorata.Day
        End If

        'calcolo in settimane approssimato per eccesso giorni
        Dim iWWW As Integer
        iWWW = DateDiff(DateInterval.WeekOfYear, datLavorata, datNow)

        'ora faccio il calcolo approssimato espresso in settimane
        Dim iWW As Integer
        iWW = iPartialDays \ 7

        'calcolo giorni totali con differenza delocalizzata dlle settimane del mese effettivo
        Dim iDD1 As Integer
        iDD1 = DateDiff(DateInterval.Day, datLavorata, datNow)

        'calcolo rapporto date per giorni parziali
        iPartialDays = iPartialDays - iWW * 7

        'calcolo giorni espressi in parziale
        iTempFullDays = iWW * 7 + iPartialDays


        'calcolo giorni visualizzati real
        Dim iDD2 As Integer
        iDD2 = iDD1 - iWWW * 7

        'verifica la sussistenza di giorni per il simulatore di anni e mesi
        If iDD2 < 0 Then
            iWWW -= 1
            iDD2 = iDD1 - iWWW * 7
        End If

        'calcolo dei mesi espressi in parziale
        Dim Mm As Integer
        Dim yY As Integer
        yY = iMonths \ 12
        Mm = iMonths - yY * 12

        'visualizzo giorni mesi anni
        lblGGDiff.Text = Format(iTempFullDays, "00")
        lblMEDiff.Text = Format(Mm, "00")
        lblAADiff.Text = CStr(yY)


        ' Shown only for at least one whole year with no leftover months or days. Example: Mar 15
        ' 2020 to Mar 15 2023 gives 3, 0, 0.
        If yY > 0 And Mm = 0 And iTempFullDays = 0 Then lblAnniversario.Visible = True Else lblAnniversario.Visible = False

        'gestione delle etichette plurali o meno per maggior senso comunicativo
        If iPartialDays = 1 Then
            StrEtichettaGG = " Giorno"
        End If

        If iTempFullDays = 1 Then
            StrEtichettaGGP = " Giorno"
        End If


        If iDD1 = 1 Then
            StrEtichettaGGFull = " Giorno"
        End If

        If iDD2 = 1 Then
            StrEtichettaGGSettimane = " Giorno"
        End If

        If iWWW = 1 Then
            StrEtichettaSettimane = " Settimana"

        End If

        If iMonths = 1 Then
            StrEtichettaMesi = " Mese"
        End If

        lblDiffEstesa2.Text = "tempo calcolato in settimane: " & CStr(iWWW) & StrEtichettaSettimane & " e " & CStr(iDD2) & StrEtichettaGGSettimane & vbCrLf & "in mesi: " & CStr(iMonths) & StrEtichettaMesi & " e " & CStr(iTempFullDays) & StrEtichettaGGP & vbCrLf & "in giorni totali: " & CStr(iDD1) & StrEtichettaGGFull

    End Sub

End Class
