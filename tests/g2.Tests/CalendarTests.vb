''' <summary>
''' 設定>休日・天候設定: the holidays that the calendar keeps in s_date (Data1 of the shared rows, UserID '')
''' are left out of the process chart's working days (F100DayCou) when F100Day works out the critical path.
''' The screen itself loads and saves s_date through its OleDb TableAdapter, which can't run here.
''' </summary>
Public Class CalendarTests
    Inherits G2Session

    ''' <summary>
    ''' One bar of chart 1 (tool 1), 26 April to 7 May 2024 (12 days), with five holidays inside it, one day that is no
    ''' holiday, one holiday after it and the lock row: its planned length (int020) is the 7 working days, and the only
    ''' step starts at 0, ends at 7 and is critical.
    ''' </summary>
    <Fact>
    Public Sub F100Day_HolidaysOfCalendar_LeftOutOfWorkingDays()
        EditorTests.Exec(Nothing,
            "INSERT INTO s_date (UserID, Nen, Tuki, Niti, Data1) VALUES ('', 2024, 4, 29, 1), ('', 2024, 5, 3, 1), ('', 2024, 5, 4, 1), " &
                "('', 2024, 5, 5, 1), ('', 2024, 5, 6, 1), ('', 2024, 5, 1, 0), ('', 2024, 5, 20, 1)",
            "INSERT INTO t_0101 (tin000, int000, tin001, int001, sin010) VALUES (21, 1, 0, 10001, -1)",
            "INSERT INTO t_0102 (tin000, int000, tin001, int001, int002, dat010, dat011) VALUES (21, 1, 0, 1, 10001, '2024-04-26 00:00:00', '2024-05-07 00:00:00')")
        Assert.True(F100Day(New F100F With {.intTool = 1, .lngUID = 1}))
        Dim bar = G2Fixture.Rows("SELECT int020, int021, int022, int027 FROM t_0102 WHERE tin000 = 21 AND int000 = 1").Rows(0)
        Assert.Equal({7, 0, 7, 1}, {"int020", "int021", "int022", "int027"}.Select(Function(c) CInt(bar(c))).ToArray())
    End Sub

End Class
