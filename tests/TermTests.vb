''' <summary>The school terms, numbered from 2000, and the weeks within them.</summary>
Public Class TermTests
    Inherits UiTest

    <Fact> Sub TodayIsTheCurrentTermInTheStatusBar()
        ' Months September through February fall in the first term of the school year that began
        ' that September. February 2026 gives (2025 − 2000) × 2 + 0 = 50, and April 2026 gives 51.
        Dim autumn As Boolean = Now.Month >= 9 OrElse Now.Month < 3
        Dim year As Integer = If(Now.Month < 9, Now.Year - 1, Now.Year)
        Assert.Equal((year - 2000) * 2 + If(autumn, 0, 1), TempSave.本学期)
        Dim name As String = year & "学年度" & If(autumn, "第一学期", "第二学期")
        Assert.Equal(name, FormMain.SttBar.Panels(1).Text)
        Assert.Equal(TempSave.WhatWeek(Now.Date), FormMain.SttBar.Panels(2).Text)
        Assert.Equal(CType(Now.DayOfWeek, EnumDay).ToString(), FormMain.SttBar.Panels(3).Text)
    End Sub

    <Fact> Sub WeeksCountFromTheTermStart()
        ' Term 52 is (2026 − 2000) × 2, the first term of 2026. The asserts show week two starting
        ' 9/7/2026, a Monday.
        TempSave.本学期 = 52
        Assert.Equal(#9/1/2026#, TempSave.本学期日期)
        Assert.Equal("第一周", TempSave.WhatWeek(#9/6/2026#))
        Assert.Equal("第二周", TempSave.WhatWeek(#9/7/2026#))
        Assert.Equal("第十六周", TempSave.WhatWeek(#12/15/2026#))
        Assert.Equal("学期前" & "第一周", TempSave.WhatWeek(#8/30/2026#))
        Assert.Equal("未知周次", TempSave.WhatWeek(#6/1/2027#))
        Assert.Equal("第二周", TempSave.WhatWeek(#3/10/2041#, 81))
    End Sub
End Class
