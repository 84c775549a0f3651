' Stand-in install of the scripting component: its sample script.
' GetDateString returns strPrefix followed by the date nDays from today, as yyyy-mm-dd.
Function GetDateString(strPrefix, nDays)
    Dim dtDate
    dtDate = DateAdd("d", nDays, Date())
    GetDateString = strPrefix & Year(dtDate) & "-" & Right("0" & Month(dtDate), 2) & "-" & Right("0" & Day(dtDate), 2)
End Function
