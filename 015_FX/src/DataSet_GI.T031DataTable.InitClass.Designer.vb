Option Strict Off
Option Explicit On

Partial Public Class DataSet_GI
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T031DataTable
        Inherits Global.System.Data.TypedTableBase(Of T031Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnB000 = New Global.System.Data.DataColumn("B000", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB000)
            Me.columnL000 = New Global.System.Data.DataColumn("L000", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL000)
            Me.columnL001 = New Global.System.Data.DataColumn("L001", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL001)
            Me.columnA001 = New Global.System.Data.DataColumn("A001", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA001)
            Me.columnA006 = New Global.System.Data.DataColumn("A006", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA006)
            Me.columnA007 = New Global.System.Data.DataColumn("A007", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA007)
            Me.columnA008 = New Global.System.Data.DataColumn("A008", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA008)
            Me.columnL006 = New Global.System.Data.DataColumn("L006", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL006)
            Me.columnL007 = New Global.System.Data.DataColumn("L007", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL007)
            Me.columnI000 = New Global.System.Data.DataColumn("I000", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI000)
            Me.columnI001 = New Global.System.Data.DataColumn("I001", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI001)
            Me.columnI002 = New Global.System.Data.DataColumn("I002", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI002)
            Me.columnI003 = New Global.System.Data.DataColumn("I003", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI003)
            Me.columnI004 = New Global.System.Data.DataColumn("I004", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI004)
            Me.columnI005 = New Global.System.Data.DataColumn("I005", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI005)
            Me.columnD000 = New Global.System.Data.DataColumn("D000", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD000)
            Me.columnD001 = New Global.System.Data.DataColumn("D001", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD001)
            Me.columnD010 = New Global.System.Data.DataColumn("D010", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD010)
            Me.columnD011 = New Global.System.Data.DataColumn("D011", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD011)
            Me.columnD012 = New Global.System.Data.DataColumn("D012", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD012)
            Me.columnD013 = New Global.System.Data.DataColumn("D013", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD013)
            Me.columnD014 = New Global.System.Data.DataColumn("D014", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD014)
            Me.columnD015 = New Global.System.Data.DataColumn("D015", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD015)
            Me.columnE010 = New Global.System.Data.DataColumn("E010", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnE010)
            Me.columnC010 = New Global.System.Data.DataColumn("C010", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC010)
            Me.columnC011 = New Global.System.Data.DataColumn("C011", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC011)
            Me.columnI010 = New Global.System.Data.DataColumn("I010", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI010)
            Me.columnI011 = New Global.System.Data.DataColumn("I011", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI011)
            Me.columnL010 = New Global.System.Data.DataColumn("L010", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL010)
            Me.columnI015 = New Global.System.Data.DataColumn("I015", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI015)
            Me.columnI016 = New Global.System.Data.DataColumn("I016", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI016)
            Me.columnI012 = New Global.System.Data.DataColumn("I012", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI012)
            Me.columnI013 = New Global.System.Data.DataColumn("I013", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI013)
            Me.columnL011 = New Global.System.Data.DataColumn("L011", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL011)
            Me.columnI017 = New Global.System.Data.DataColumn("I017", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI017)
            Me.columnI018 = New Global.System.Data.DataColumn("I018", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI018)
            Me.columnI020 = New Global.System.Data.DataColumn("I020", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI020)
            Me.columnI021 = New Global.System.Data.DataColumn("I021", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI021)
            Me.columnI022 = New Global.System.Data.DataColumn("I022", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI022)
            Me.columnI023 = New Global.System.Data.DataColumn("I023", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI023)
            Me.columnI030 = New Global.System.Data.DataColumn("I030", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI030)
            Me.columnI031 = New Global.System.Data.DataColumn("I031", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI031)
            Me.columnI032 = New Global.System.Data.DataColumn("I032", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI032)
            Me.columnI033 = New Global.System.Data.DataColumn("I033", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI033)
            Me.columnI040 = New Global.System.Data.DataColumn("I040", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI040)
            Me.columnI041 = New Global.System.Data.DataColumn("I041", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI041)
            Me.columnI042 = New Global.System.Data.DataColumn("I042", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI042)
            Me.columnI043 = New Global.System.Data.DataColumn("I043", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI043)
            Me.columnI050 = New Global.System.Data.DataColumn("I050", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI050)
            Me.columnI051 = New Global.System.Data.DataColumn("I051", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI051)
            Me.columnI052 = New Global.System.Data.DataColumn("I052", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI052)
            Me.columnI053 = New Global.System.Data.DataColumn("I053", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI053)
            Me.columnI054 = New Global.System.Data.DataColumn("I054", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI054)
            Me.columnI055 = New Global.System.Data.DataColumn("I055", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI055)
            Me.columnI056 = New Global.System.Data.DataColumn("I056", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI056)
            Me.columnI057 = New Global.System.Data.DataColumn("I057", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI057)
            Me.columnI058 = New Global.System.Data.DataColumn("I058", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI058)
            Me.columnI059 = New Global.System.Data.DataColumn("I059", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI059)
            Me.columnI060 = New Global.System.Data.DataColumn("I060", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI060)
            Me.columnI061 = New Global.System.Data.DataColumn("I061", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI061)
            Me.columnI062 = New Global.System.Data.DataColumn("I062", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI062)
            Me.columnI063 = New Global.System.Data.DataColumn("I063", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI063)
            Me.columnI064 = New Global.System.Data.DataColumn("I064", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI064)
            Me.columnI065 = New Global.System.Data.DataColumn("I065", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI065)
            Me.columnI066 = New Global.System.Data.DataColumn("I066", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI066)
            Me.columnI067 = New Global.System.Data.DataColumn("I067", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI067)
            Me.columnI068 = New Global.System.Data.DataColumn("I068", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI068)
            Me.columnI069 = New Global.System.Data.DataColumn("I069", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI069)
            Me.columnI070 = New Global.System.Data.DataColumn("I070", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI070)
            Me.columnI071 = New Global.System.Data.DataColumn("I071", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI071)
            Me.columnI072 = New Global.System.Data.DataColumn("I072", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI072)
            Me.columnI073 = New Global.System.Data.DataColumn("I073", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI073)
            Me.columnI074 = New Global.System.Data.DataColumn("I074", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI074)
            Me.columnI075 = New Global.System.Data.DataColumn("I075", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI075)
            Me.columnI076 = New Global.System.Data.DataColumn("I076", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI076)
            Me.columnI077 = New Global.System.Data.DataColumn("I077", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI077)
            Me.columnI078 = New Global.System.Data.DataColumn("I078", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI078)
            Me.columnI079 = New Global.System.Data.DataColumn("I079", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI079)
            Me.columnI080 = New Global.System.Data.DataColumn("I080", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI080)
            Me.columnI081 = New Global.System.Data.DataColumn("I081", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI081)
            Me.columnI082 = New Global.System.Data.DataColumn("I082", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI082)
            Me.columnI083 = New Global.System.Data.DataColumn("I083", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI083)
            Me.columnI084 = New Global.System.Data.DataColumn("I084", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI084)
            Me.columnI085 = New Global.System.Data.DataColumn("I085", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI085)
            Me.columnI086 = New Global.System.Data.DataColumn("I086", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI086)
            Me.columnI087 = New Global.System.Data.DataColumn("I087", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI087)
            Me.columnI088 = New Global.System.Data.DataColumn("I088", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI088)
            Me.columnI089 = New Global.System.Data.DataColumn("I089", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI089)
            Me.columnL020 = New Global.System.Data.DataColumn("L020", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL020)
            Me.columnL021 = New Global.System.Data.DataColumn("L021", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL021)
            Me.columnL022 = New Global.System.Data.DataColumn("L022", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL022)
            Me.columnL023 = New Global.System.Data.DataColumn("L023", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL023)
            Me.columnL024 = New Global.System.Data.DataColumn("L024", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL024)
            Me.columnL025 = New Global.System.Data.DataColumn("L025", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL025)
            Me.columnL026 = New Global.System.Data.DataColumn("L026", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL026)
            Me.columnL027 = New Global.System.Data.DataColumn("L027", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL027)
            Me.columnL028 = New Global.System.Data.DataColumn("L028", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL028)
            Me.columnL029 = New Global.System.Data.DataColumn("L029", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL029)
            Me.columnL030 = New Global.System.Data.DataColumn("L030", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL030)
            Me.columnL031 = New Global.System.Data.DataColumn("L031", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL031)
            Me.columnL032 = New Global.System.Data.DataColumn("L032", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL032)
            Me.columnL033 = New Global.System.Data.DataColumn("L033", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL033)
            Me.columnL034 = New Global.System.Data.DataColumn("L034", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL034)
            Me.columnL035 = New Global.System.Data.DataColumn("L035", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL035)
            Me.columnL036 = New Global.System.Data.DataColumn("L036", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL036)
            Me.columnL037 = New Global.System.Data.DataColumn("L037", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL037)
            Me.columnL038 = New Global.System.Data.DataColumn("L038", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL038)
            Me.columnL039 = New Global.System.Data.DataColumn("L039", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnL039)
            Me.columnA010 = New Global.System.Data.DataColumn("A010", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA010)
            Me.columnA011 = New Global.System.Data.DataColumn("A011", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA011)
            Me.columnA012 = New Global.System.Data.DataColumn("A012", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA012)
            Me.columnA013 = New Global.System.Data.DataColumn("A013", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA013)
            Me.columnA014 = New Global.System.Data.DataColumn("A014", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA014)
            Me.columnA015 = New Global.System.Data.DataColumn("A015", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA015)
            Me.columnA016 = New Global.System.Data.DataColumn("A016", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA016)
            Me.columnA017 = New Global.System.Data.DataColumn("A017", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA017)
            Me.columnA018 = New Global.System.Data.DataColumn("A018", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA018)
            Me.columnA019 = New Global.System.Data.DataColumn("A019", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA019)
            Me.columnA020 = New Global.System.Data.DataColumn("A020", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA020)
            Me.columnA021 = New Global.System.Data.DataColumn("A021", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA021)
            Me.columnA022 = New Global.System.Data.DataColumn("A022", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA022)
            Me.columnA023 = New Global.System.Data.DataColumn("A023", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA023)
            Me.columnA024 = New Global.System.Data.DataColumn("A024", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA024)
            Me.columnA025 = New Global.System.Data.DataColumn("A025", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA025)
            Me.columnA026 = New Global.System.Data.DataColumn("A026", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA026)
            Me.columnA027 = New Global.System.Data.DataColumn("A027", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA027)
            Me.columnA028 = New Global.System.Data.DataColumn("A028", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA028)
            Me.columnA029 = New Global.System.Data.DataColumn("A029", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA029)
            Me.columnA030 = New Global.System.Data.DataColumn("A030", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA030)
            Me.columnA031 = New Global.System.Data.DataColumn("A031", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA031)
            Me.columnA032 = New Global.System.Data.DataColumn("A032", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA032)
            Me.columnA033 = New Global.System.Data.DataColumn("A033", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA033)
            Me.columnA034 = New Global.System.Data.DataColumn("A034", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA034)
            Me.columnA035 = New Global.System.Data.DataColumn("A035", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA035)
            Me.columnA036 = New Global.System.Data.DataColumn("A036", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA036)
            Me.columnA037 = New Global.System.Data.DataColumn("A037", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA037)
            Me.columnA038 = New Global.System.Data.DataColumn("A038", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA038)
            Me.columnA039 = New Global.System.Data.DataColumn("A039", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA039)
            Me.columnA040 = New Global.System.Data.DataColumn("A040", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA040)
            Me.columnA041 = New Global.System.Data.DataColumn("A041", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA041)
            Me.columnA042 = New Global.System.Data.DataColumn("A042", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA042)
            Me.columnA043 = New Global.System.Data.DataColumn("A043", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA043)
            Me.columnA044 = New Global.System.Data.DataColumn("A044", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA044)
            Me.columnA045 = New Global.System.Data.DataColumn("A045", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA045)
            Me.columnA046 = New Global.System.Data.DataColumn("A046", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA046)
            Me.columnA047 = New Global.System.Data.DataColumn("A047", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA047)
            Me.columnA048 = New Global.System.Data.DataColumn("A048", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA048)
            Me.columnA049 = New Global.System.Data.DataColumn("A049", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA049)
            Me.columnM010 = New Global.System.Data.DataColumn("M010", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM010)
            Me.columnM011 = New Global.System.Data.DataColumn("M011", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM011)
            Me.columnM012 = New Global.System.Data.DataColumn("M012", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM012)
            Me.columnM013 = New Global.System.Data.DataColumn("M013", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM013)
            Me.columnM014 = New Global.System.Data.DataColumn("M014", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM014)
            Me.columnM015 = New Global.System.Data.DataColumn("M015", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM015)
            Me.columnM020 = New Global.System.Data.DataColumn("M020", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM020)
            Me.columnM021 = New Global.System.Data.DataColumn("M021", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM021)
            Me.columnM022 = New Global.System.Data.DataColumn("M022", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM022)
            Me.columnM023 = New Global.System.Data.DataColumn("M023", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM023)
            Me.columnM024 = New Global.System.Data.DataColumn("M024", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM024)
            Me.columnM025 = New Global.System.Data.DataColumn("M025", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM025)
            Me.columnM030 = New Global.System.Data.DataColumn("M030", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM030)
            Me.columnM031 = New Global.System.Data.DataColumn("M031", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM031)
            Me.columnM032 = New Global.System.Data.DataColumn("M032", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM032)
            Me.columnM033 = New Global.System.Data.DataColumn("M033", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM033)
            Me.columnM034 = New Global.System.Data.DataColumn("M034", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM034)
            Me.columnM035 = New Global.System.Data.DataColumn("M035", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM035)
            Me.columnM100 = New Global.System.Data.DataColumn("M100", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM100)
            Me.columnM101 = New Global.System.Data.DataColumn("M101", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM101)
            Me.columnM102 = New Global.System.Data.DataColumn("M102", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM102)
            Me.columnM103 = New Global.System.Data.DataColumn("M103", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM103)
            Me.columnM104 = New Global.System.Data.DataColumn("M104", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM104)
            Me.columnM105 = New Global.System.Data.DataColumn("M105", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM105)
            Me.columnM106 = New Global.System.Data.DataColumn("M106", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM106)
            Me.columnM107 = New Global.System.Data.DataColumn("M107", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM107)
            Me.columnM108 = New Global.System.Data.DataColumn("M108", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM108)
            Me.columnM109 = New Global.System.Data.DataColumn("M109", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM109)
            Me.columnM110 = New Global.System.Data.DataColumn("M110", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM110)
            Me.columnM111 = New Global.System.Data.DataColumn("M111", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM111)
            Me.columnM112 = New Global.System.Data.DataColumn("M112", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM112)
            Me.columnM113 = New Global.System.Data.DataColumn("M113", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM113)
            Me.columnM114 = New Global.System.Data.DataColumn("M114", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM114)
            Me.columnM115 = New Global.System.Data.DataColumn("M115", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM115)
            Me.columnM116 = New Global.System.Data.DataColumn("M116", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM116)
            Me.columnM117 = New Global.System.Data.DataColumn("M117", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM117)
            Me.columnM118 = New Global.System.Data.DataColumn("M118", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM118)
            Me.columnM119 = New Global.System.Data.DataColumn("M119", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM119)
            Me.columnM150 = New Global.System.Data.DataColumn("M150", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM150)
            Me.columnM151 = New Global.System.Data.DataColumn("M151", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM151)
            Me.columnM152 = New Global.System.Data.DataColumn("M152", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM152)
            Me.columnM153 = New Global.System.Data.DataColumn("M153", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM153)
            Me.columnM154 = New Global.System.Data.DataColumn("M154", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM154)
            Me.columnM155 = New Global.System.Data.DataColumn("M155", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM155)
            Me.columnM156 = New Global.System.Data.DataColumn("M156", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM156)
            Me.columnM157 = New Global.System.Data.DataColumn("M157", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM157)
            Me.columnM158 = New Global.System.Data.DataColumn("M158", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM158)
            Me.columnM159 = New Global.System.Data.DataColumn("M159", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM159)
            Me.columnS010 = New Global.System.Data.DataColumn("S010", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS010)
            Me.columnS020 = New Global.System.Data.DataColumn("S020", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS020)
            Me.columnS021 = New Global.System.Data.DataColumn("S021", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS021)
            Me.columnS022 = New Global.System.Data.DataColumn("S022", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS022)
            Me.columnS023 = New Global.System.Data.DataColumn("S023", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS023)
            Me.columnS024 = New Global.System.Data.DataColumn("S024", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS024)
            Me.columnS030 = New Global.System.Data.DataColumn("S030", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS030)
            Me.columnS031 = New Global.System.Data.DataColumn("S031", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS031)
            Me.columnS032 = New Global.System.Data.DataColumn("S032", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS032)
            Me.columnS033 = New Global.System.Data.DataColumn("S033", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS033)
            Me.columnS034 = New Global.System.Data.DataColumn("S034", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS034)
            Me.columnS035 = New Global.System.Data.DataColumn("S035", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS035)
            Me.columnS036 = New Global.System.Data.DataColumn("S036", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS036)
            Me.columnS037 = New Global.System.Data.DataColumn("S037", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS037)
            Me.columnS038 = New Global.System.Data.DataColumn("S038", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS038)
            Me.columnS039 = New Global.System.Data.DataColumn("S039", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS039)
            Me.columnM900 = New Global.System.Data.DataColumn("M900", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM900)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnL000, Me.columnL001}, true))
            Me.columnL000.AllowDBNull = false
            Me.columnL001.AllowDBNull = false
            Me.columnA001.MaxLength = 30
            Me.columnA006.MaxLength = 1
            Me.columnA007.MaxLength = 1
            Me.columnA008.MaxLength = 1
            Me.columnA010.MaxLength = 50
            Me.columnA011.MaxLength = 50
            Me.columnA012.MaxLength = 100
            Me.columnA013.MaxLength = 50
            Me.columnA014.MaxLength = 50
            Me.columnA015.MaxLength = 50
            Me.columnA016.MaxLength = 100
            Me.columnA017.MaxLength = 100
            Me.columnA018.MaxLength = 100
            Me.columnA019.MaxLength = 100
            Me.columnA020.MaxLength = 100
            Me.columnA021.MaxLength = 100
            Me.columnA022.MaxLength = 100
            Me.columnA023.MaxLength = 100
            Me.columnA024.MaxLength = 100
            Me.columnA025.MaxLength = 100
            Me.columnA026.MaxLength = 100
            Me.columnA027.MaxLength = 100
            Me.columnA028.MaxLength = 100
            Me.columnA029.MaxLength = 100
            Me.columnA030.MaxLength = 100
            Me.columnA031.MaxLength = 100
            Me.columnA032.MaxLength = 100
            Me.columnA033.MaxLength = 100
            Me.columnA034.MaxLength = 100
            Me.columnA035.MaxLength = 100
            Me.columnA036.MaxLength = 100
            Me.columnA037.MaxLength = 100
            Me.columnA038.MaxLength = 100
            Me.columnA039.MaxLength = 100
            Me.columnA040.MaxLength = 100
            Me.columnA041.MaxLength = 100
            Me.columnA042.MaxLength = 100
            Me.columnA043.MaxLength = 100
            Me.columnA044.MaxLength = 100
            Me.columnA045.MaxLength = 100
            Me.columnA046.MaxLength = 100
            Me.columnA047.MaxLength = 100
            Me.columnA048.MaxLength = 100
            Me.columnA049.MaxLength = 100
            Me.columnM010.MaxLength = 536870910
            Me.columnM011.MaxLength = 536870910
            Me.columnM012.MaxLength = 536870910
            Me.columnM013.MaxLength = 536870910
            Me.columnM014.MaxLength = 536870910
            Me.columnM015.MaxLength = 536870910
            Me.columnM020.MaxLength = 536870910
            Me.columnM021.MaxLength = 536870910
            Me.columnM022.MaxLength = 536870910
            Me.columnM023.MaxLength = 536870910
            Me.columnM024.MaxLength = 536870910
            Me.columnM025.MaxLength = 536870910
            Me.columnM030.MaxLength = 536870910
            Me.columnM031.MaxLength = 536870910
            Me.columnM032.MaxLength = 536870910
            Me.columnM033.MaxLength = 536870910
            Me.columnM034.MaxLength = 536870910
            Me.columnM035.MaxLength = 536870910
            Me.columnM100.MaxLength = 536870910
            Me.columnM101.MaxLength = 536870910
            Me.columnM102.MaxLength = 536870910
            Me.columnM103.MaxLength = 536870910
            Me.columnM104.MaxLength = 536870910
            Me.columnM105.MaxLength = 536870910
            Me.columnM106.MaxLength = 536870910
            Me.columnM107.MaxLength = 536870910
            Me.columnM108.MaxLength = 536870910
            Me.columnM109.MaxLength = 536870910
            Me.columnM110.MaxLength = 536870910
            Me.columnM111.MaxLength = 536870910
            Me.columnM112.MaxLength = 536870910
            Me.columnM113.MaxLength = 536870910
            Me.columnM114.MaxLength = 536870910
            Me.columnM115.MaxLength = 536870910
            Me.columnM116.MaxLength = 536870910
            Me.columnM117.MaxLength = 536870910
            Me.columnM118.MaxLength = 536870910
            Me.columnM119.MaxLength = 536870910
            Me.columnM150.MaxLength = 536870910
            Me.columnM151.MaxLength = 536870910
            Me.columnM152.MaxLength = 536870910
            Me.columnM153.MaxLength = 536870910
            Me.columnM154.MaxLength = 536870910
            Me.columnM155.MaxLength = 536870910
            Me.columnM156.MaxLength = 536870910
            Me.columnM157.MaxLength = 536870910
            Me.columnM158.MaxLength = 536870910
            Me.columnM159.MaxLength = 536870910
            Me.columnM900.MaxLength = 536870910
        End Sub
        
    End Class
    
End Class
