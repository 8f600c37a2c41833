Namespace DataSet_GITableAdapters
    
    Partial Public Class T031TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal B000 As Global.System.Nullable(Of Byte),  _
                    ByVal A001 As String,  _
                    ByVal A006 As String,  _
                    ByVal A007 As String,  _
                    ByVal A008 As String,  _
                    ByVal L006 As Global.System.Nullable(Of Integer),  _
                    ByVal L007 As Global.System.Nullable(Of Integer),  _
                    ByVal I000 As Global.System.Nullable(Of Short),  _
                    ByVal I001 As Global.System.Nullable(Of Short),  _
                    ByVal I002 As Global.System.Nullable(Of Short),  _
                    ByVal I003 As Global.System.Nullable(Of Short),  _
                    ByVal I004 As Global.System.Nullable(Of Short),  _
                    ByVal I005 As Global.System.Nullable(Of Short),  _
                    ByVal D000 As Global.System.Nullable(Of Date),  _
                    ByVal D001 As Global.System.Nullable(Of Date),  _
                    ByVal D010 As Global.System.Nullable(Of Date),  _
                    ByVal D011 As Global.System.Nullable(Of Date),  _
                    ByVal D012 As Global.System.Nullable(Of Date),  _
                    ByVal D013 As Global.System.Nullable(Of Date),  _
                    ByVal D014 As Global.System.Nullable(Of Date),  _
                    ByVal D015 As Global.System.Nullable(Of Date),  _
                    ByVal E010 As Byte(),  _
                    ByVal C010 As Global.System.Nullable(Of Decimal),  _
                    ByVal C011 As Global.System.Nullable(Of Decimal),  _
                    ByVal I010 As Global.System.Nullable(Of Short),  _
                    ByVal I011 As Global.System.Nullable(Of Short),  _
                    ByVal L010 As Global.System.Nullable(Of Integer),  _
                    ByVal I015 As Global.System.Nullable(Of Short),  _
                    ByVal I016 As Global.System.Nullable(Of Short),  _
                    ByVal I012 As Global.System.Nullable(Of Short),  _
                    ByVal I013 As Global.System.Nullable(Of Short),  _
                    ByVal L011 As Global.System.Nullable(Of Integer),  _
                    ByVal I017 As Global.System.Nullable(Of Short),  _
                    ByVal I018 As Global.System.Nullable(Of Short),  _
                    ByVal I020 As Global.System.Nullable(Of Short),  _
                    ByVal I021 As Global.System.Nullable(Of Short),  _
                    ByVal I022 As Global.System.Nullable(Of Short),  _
                    ByVal I023 As Global.System.Nullable(Of Short),  _
                    ByVal I030 As Global.System.Nullable(Of Short),  _
                    ByVal I031 As Global.System.Nullable(Of Short),  _
                    ByVal I032 As Global.System.Nullable(Of Short),  _
                    ByVal I033 As Global.System.Nullable(Of Short),  _
                    ByVal I040 As Global.System.Nullable(Of Short),  _
                    ByVal I041 As Global.System.Nullable(Of Short),  _
                    ByVal I042 As Global.System.Nullable(Of Short),  _
                    ByVal I043 As Global.System.Nullable(Of Short),  _
                    ByVal I050 As Global.System.Nullable(Of Short),  _
                    ByVal I051 As Global.System.Nullable(Of Short),  _
                    ByVal I052 As Global.System.Nullable(Of Short),  _
                    ByVal I053 As Global.System.Nullable(Of Short),  _
                    ByVal I054 As Global.System.Nullable(Of Short),  _
                    ByVal I055 As Global.System.Nullable(Of Short),  _
                    ByVal I056 As Global.System.Nullable(Of Short),  _
                    ByVal I057 As Global.System.Nullable(Of Short),  _
                    ByVal I058 As Global.System.Nullable(Of Short),  _
                    ByVal I059 As Global.System.Nullable(Of Short),  _
                    ByVal I060 As Global.System.Nullable(Of Short),  _
                    ByVal I061 As Global.System.Nullable(Of Short),  _
                    ByVal I062 As Global.System.Nullable(Of Short),  _
                    ByVal I063 As Global.System.Nullable(Of Short),  _
                    ByVal I064 As Global.System.Nullable(Of Short),  _
                    ByVal I065 As Global.System.Nullable(Of Short),  _
                    ByVal I066 As Global.System.Nullable(Of Short),  _
                    ByVal I067 As Global.System.Nullable(Of Short),  _
                    ByVal I068 As Global.System.Nullable(Of Short),  _
                    ByVal I069 As Global.System.Nullable(Of Short),  _
                    ByVal I070 As Global.System.Nullable(Of Short),  _
                    ByVal I071 As Global.System.Nullable(Of Short),  _
                    ByVal I072 As Global.System.Nullable(Of Short),  _
                    ByVal I073 As Global.System.Nullable(Of Short),  _
                    ByVal I074 As Global.System.Nullable(Of Short),  _
                    ByVal I075 As Global.System.Nullable(Of Short),  _
                    ByVal I076 As Global.System.Nullable(Of Short),  _
                    ByVal I077 As Global.System.Nullable(Of Short),  _
                    ByVal I078 As Global.System.Nullable(Of Short),  _
                    ByVal I079 As Global.System.Nullable(Of Short),  _
                    ByVal I080 As Global.System.Nullable(Of Short),  _
                    ByVal I081 As Global.System.Nullable(Of Short),  _
                    ByVal I082 As Global.System.Nullable(Of Short),  _
                    ByVal I083 As Global.System.Nullable(Of Short),  _
                    ByVal I084 As Global.System.Nullable(Of Short),  _
                    ByVal I085 As Global.System.Nullable(Of Short),  _
                    ByVal I086 As Global.System.Nullable(Of Short),  _
                    ByVal I087 As Global.System.Nullable(Of Short),  _
                    ByVal I088 As Global.System.Nullable(Of Short),  _
                    ByVal I089 As Global.System.Nullable(Of Short),  _
                    ByVal L020 As Global.System.Nullable(Of Integer),  _
                    ByVal L021 As Global.System.Nullable(Of Integer),  _
                    ByVal L022 As Global.System.Nullable(Of Integer),  _
                    ByVal L023 As Global.System.Nullable(Of Integer),  _
                    ByVal L024 As Global.System.Nullable(Of Integer),  _
                    ByVal L025 As Global.System.Nullable(Of Integer),  _
                    ByVal L026 As Global.System.Nullable(Of Integer),  _
                    ByVal L027 As Global.System.Nullable(Of Integer),  _
                    ByVal L028 As Global.System.Nullable(Of Integer),  _
                    ByVal L029 As Global.System.Nullable(Of Integer),  _
                    ByVal L030 As Global.System.Nullable(Of Integer),  _
                    ByVal L031 As Global.System.Nullable(Of Integer),  _
                    ByVal L032 As Global.System.Nullable(Of Integer),  _
                    ByVal L033 As Global.System.Nullable(Of Integer),  _
                    ByVal L034 As Global.System.Nullable(Of Integer),  _
                    ByVal L035 As Global.System.Nullable(Of Integer),  _
                    ByVal L036 As Global.System.Nullable(Of Integer),  _
                    ByVal L037 As Global.System.Nullable(Of Integer),  _
                    ByVal L038 As Global.System.Nullable(Of Integer),  _
                    ByVal L039 As Global.System.Nullable(Of Integer),  _
                    ByVal A010 As String,  _
                    ByVal A011 As String,  _
                    ByVal A012 As String,  _
                    ByVal A013 As String,  _
                    ByVal A014 As String,  _
                    ByVal A015 As String,  _
                    ByVal A016 As String,  _
                    ByVal A017 As String,  _
                    ByVal A018 As String,  _
                    ByVal A019 As String,  _
                    ByVal A020 As String,  _
                    ByVal A021 As String,  _
                    ByVal A022 As String,  _
                    ByVal A023 As String,  _
                    ByVal A024 As String,  _
                    ByVal A025 As String,  _
                    ByVal A026 As String,  _
                    ByVal A027 As String,  _
                    ByVal A028 As String,  _
                    ByVal A029 As String,  _
                    ByVal A030 As String,  _
                    ByVal A031 As String,  _
                    ByVal A032 As String,  _
                    ByVal A033 As String,  _
                    ByVal A034 As String,  _
                    ByVal A035 As String,  _
                    ByVal A036 As String,  _
                    ByVal A037 As String,  _
                    ByVal A038 As String,  _
                    ByVal A039 As String,  _
                    ByVal A040 As String,  _
                    ByVal A041 As String,  _
                    ByVal A042 As String,  _
                    ByVal A043 As String,  _
                    ByVal A044 As String,  _
                    ByVal A045 As String,  _
                    ByVal A046 As String,  _
                    ByVal A047 As String,  _
                    ByVal A048 As String,  _
                    ByVal A049 As String,  _
                    ByVal M010 As String,  _
                    ByVal M011 As String,  _
                    ByVal M012 As String,  _
                    ByVal M013 As String,  _
                    ByVal M014 As String,  _
                    ByVal M015 As String,  _
                    ByVal M020 As String,  _
                    ByVal M021 As String,  _
                    ByVal M022 As String,  _
                    ByVal M023 As String,  _
                    ByVal M024 As String,  _
                    ByVal M025 As String,  _
                    ByVal M030 As String,  _
                    ByVal M031 As String,  _
                    ByVal M032 As String,  _
                    ByVal M033 As String,  _
                    ByVal M034 As String,  _
                    ByVal M035 As String,  _
                    ByVal M100 As String,  _
                    ByVal M101 As String,  _
                    ByVal M102 As String,  _
                    ByVal M103 As String,  _
                    ByVal M104 As String,  _
                    ByVal M105 As String,  _
                    ByVal M106 As String,  _
                    ByVal M107 As String,  _
                    ByVal M108 As String,  _
                    ByVal M109 As String,  _
                    ByVal M110 As String,  _
                    ByVal M111 As String,  _
                    ByVal M112 As String,  _
                    ByVal M113 As String,  _
                    ByVal M114 As String,  _
                    ByVal M115 As String,  _
                    ByVal M116 As String,  _
                    ByVal M117 As String,  _
                    ByVal M118 As String,  _
                    ByVal M119 As String,  _
                    ByVal M150 As String,  _
                    ByVal M151 As String,  _
                    ByVal M152 As String,  _
                    ByVal M153 As String,  _
                    ByVal M154 As String,  _
                    ByVal M155 As String,  _
                    ByVal M156 As String,  _
                    ByVal M157 As String,  _
                    ByVal M158 As String,  _
                    ByVal M159 As String,  _
                    ByVal S010 As Global.System.Nullable(Of Single),  _
                    ByVal S020 As Global.System.Nullable(Of Single),  _
                    ByVal S021 As Global.System.Nullable(Of Single),  _
                    ByVal S022 As Global.System.Nullable(Of Single),  _
                    ByVal S023 As Global.System.Nullable(Of Single),  _
                    ByVal S024 As Global.System.Nullable(Of Single),  _
                    ByVal S030 As Global.System.Nullable(Of Single),  _
                    ByVal S031 As Global.System.Nullable(Of Single),  _
                    ByVal S032 As Global.System.Nullable(Of Single),  _
                    ByVal S033 As Global.System.Nullable(Of Single),  _
                    ByVal S034 As Global.System.Nullable(Of Single),  _
                    ByVal S035 As Global.System.Nullable(Of Single),  _
                    ByVal S036 As Global.System.Nullable(Of Single),  _
                    ByVal S037 As Global.System.Nullable(Of Single),  _
                    ByVal S038 As Global.System.Nullable(Of Single),  _
                    ByVal S039 As Global.System.Nullable(Of Single),  _
                    ByVal M900 As String,  _
                    ByVal Original_B000 As Global.System.Nullable(Of Byte),  _
                    ByVal Original_L000 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L001 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_A001 As String,  _
                    ByVal Original_A006 As String,  _
                    ByVal Original_A007 As String,  _
                    ByVal Original_A008 As String,  _
                    ByVal Original_L006 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L007 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_I000 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I001 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I002 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I003 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I004 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I005 As Global.System.Nullable(Of Short),  _
                    ByVal Original_D000 As Global.System.Nullable(Of Date),  _
                    ByVal Original_D001 As Global.System.Nullable(Of Date),  _
                    ByVal Original_D010 As Global.System.Nullable(Of Date),  _
                    ByVal Original_D011 As Global.System.Nullable(Of Date),  _
                    ByVal Original_D012 As Global.System.Nullable(Of Date),  _
                    ByVal Original_D013 As Global.System.Nullable(Of Date),  _
                    ByVal Original_D014 As Global.System.Nullable(Of Date),  _
                    ByVal Original_D015 As Global.System.Nullable(Of Date),  _
                    ByVal Original_C010 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_C011 As Global.System.Nullable(Of Decimal),  _
                    ByVal Original_I010 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I011 As Global.System.Nullable(Of Short),  _
                    ByVal Original_L010 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_I015 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I016 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I012 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I013 As Global.System.Nullable(Of Short),  _
                    ByVal Original_L011 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_I017 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I018 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I020 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I021 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I022 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I023 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I030 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I031 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I032 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I033 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I040 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I041 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I042 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I043 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I050 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I051 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I052 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I053 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I054 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I055 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I056 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I057 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I058 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I059 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I060 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I061 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I062 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I063 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I064 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I065 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I066 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I067 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I068 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I069 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I070 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I071 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I072 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I073 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I074 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I075 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I076 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I077 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I078 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I079 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I080 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I081 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I082 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I083 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I084 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I085 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I086 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I087 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I088 As Global.System.Nullable(Of Short),  _
                    ByVal Original_I089 As Global.System.Nullable(Of Short),  _
                    ByVal Original_L020 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L021 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L022 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L023 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L024 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L025 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L026 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L027 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L028 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L029 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L030 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L031 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L032 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L033 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L034 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L035 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L036 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L037 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L038 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_L039 As Global.System.Nullable(Of Integer),  _
                    ByVal Original_A010 As String,  _
                    ByVal Original_A011 As String,  _
                    ByVal Original_A012 As String,  _
                    ByVal Original_A013 As String,  _
                    ByVal Original_A014 As String,  _
                    ByVal Original_A015 As String,  _
                    ByVal Original_A016 As String,  _
                    ByVal Original_A017 As String,  _
                    ByVal Original_A018 As String,  _
                    ByVal Original_A019 As String,  _
                    ByVal Original_A020 As String,  _
                    ByVal Original_A021 As String,  _
                    ByVal Original_A022 As String,  _
                    ByVal Original_A023 As String,  _
                    ByVal Original_A024 As String,  _
                    ByVal Original_A025 As String,  _
                    ByVal Original_A026 As String,  _
                    ByVal Original_A027 As String,  _
                    ByVal Original_A028 As String,  _
                    ByVal Original_A029 As String,  _
                    ByVal Original_A030 As String,  _
                    ByVal Original_A031 As String,  _
                    ByVal Original_A032 As String,  _
                    ByVal Original_A033 As String,  _
                    ByVal Original_A034 As String,  _
                    ByVal Original_A035 As String,  _
                    ByVal Original_A036 As String,  _
                    ByVal Original_A037 As String,  _
                    ByVal Original_A038 As String,  _
                    ByVal Original_A039 As String,  _
                    ByVal Original_A040 As String,  _
                    ByVal Original_A041 As String,  _
                    ByVal Original_A042 As String,  _
                    ByVal Original_A043 As String,  _
                    ByVal Original_A044 As String,  _
                    ByVal Original_A045 As String,  _
                    ByVal Original_A046 As String,  _
                    ByVal Original_A047 As String,  _
                    ByVal Original_A048 As String,  _
                    ByVal Original_A049 As String,  _
                    ByVal Original_S010 As Global.System.Nullable(Of Single),  _
                    ByVal Original_S020 As Global.System.Nullable(Of Single),  _
                    ByVal Original_S021 As Global.System.Nullable(Of Single),  _
                    ByVal Original_S022 As Global.System.Nullable(Of Single),  _
                    ByVal Original_S023 As Global.System.Nullable(Of Single),  _
                    ByVal Original_S024 As Global.System.Nullable(Of Single),  _
                    ByVal Original_S030 As Global.System.Nullable(Of Single),  _
                    ByVal Original_S031 As Global.System.Nullable(Of Single),  _
                    ByVal Original_S032 As Global.System.Nullable(Of Single),  _
                    ByVal Original_S033 As Global.System.Nullable(Of Single),  _
                    ByVal Original_S034 As Global.System.Nullable(Of Single),  _
                    ByVal Original_S035 As Global.System.Nullable(Of Single),  _
                    ByVal Original_S036 As Global.System.Nullable(Of Single),  _
                    ByVal Original_S037 As Global.System.Nullable(Of Single),  _
                    ByVal Original_S038 As Global.System.Nullable(Of Single),  _
                    ByVal Original_S039 As Global.System.Nullable(Of Single)) As Integer
            Return Me.Update(B000, Original_L000, Original_L001, A001, A006, A007, A008, L006, L007, I000, I001, I002, I003, I004, I005, D000, D001, D010, D011, D012, D013, D014, D015, E010, C010, C011, I010, I011, L010, I015, I016, I012, I013, L011, I017, I018, I020, I021, I022, I023, I030, I031, I032, I033, I040, I041, I042, I043, I050, I051, I052, I053, I054, I055, I056, I057, I058, I059, I060, I061, I062, I063, I064, I065, I066, I067, I068, I069, I070, I071, I072, I073, I074, I075, I076, I077, I078, I079, I080, I081, I082, I083, I084, I085, I086, I087, I088, I089, L020, L021, L022, L023, L024, L025, L026, L027, L028, L029, L030, L031, L032, L033, L034, L035, L036, L037, L038, L039, A010, A011, A012, A013, A014, A015, A016, A017, A018, A019, A020, A021, A022, A023, A024, A025, A026, A027, A028, A029, A030, A031, A032, A033, A034, A035, A036, A037, A038, A039, A040, A041, A042, A043, A044, A045, A046, A047, A048, A049, M010, M011, M012, M013, M014, M015, M020, M021, M022, M023, M024, M025, M030, M031, M032, M033, M034, M035, M100, M101, M102, M103, M104, M105, M106, M107, M108, M109, M110, M111, M112, M113, M114, M115, M116, M117, M118, M119, M150, M151, M152, M153, M154, M155, M156, M157, M158, M159, S010, S020, S021, S022, S023, S024, S030, S031, S032, S033, S034, S035, S036, S037, S038, S039, M900, Original_B000, Original_L000, Original_L001, Original_A001, Original_A006, Original_A007, Original_A008, Original_L006, Original_L007, Original_I000, Original_I001, Original_I002, Original_I003, Original_I004, Original_I005, Original_D000, Original_D001, Original_D010, Original_D011, Original_D012, Original_D013, Original_D014, Original_D015, Original_C010, Original_C011, Original_I010, Original_I011, Original_L010, Original_I015, Original_I016, Original_I012, Original_I013, Original_L011, Original_I017, Original_I018, Original_I020, Original_I021, Original_I022, Original_I023, Original_I030, Original_I031, Original_I032, Original_I033, Original_I040, Original_I041, Original_I042, Original_I043, Original_I050, Original_I051, Original_I052, Original_I053, Original_I054, Original_I055, Original_I056, Original_I057, Original_I058, Original_I059, Original_I060, Original_I061, Original_I062, Original_I063, Original_I064, Original_I065, Original_I066, Original_I067, Original_I068, Original_I069, Original_I070, Original_I071, Original_I072, Original_I073, Original_I074, Original_I075, Original_I076, Original_I077, Original_I078, Original_I079, Original_I080, Original_I081, Original_I082, Original_I083, Original_I084, Original_I085, Original_I086, Original_I087, Original_I088, Original_I089, Original_L020, Original_L021, Original_L022, Original_L023, Original_L024, Original_L025, Original_L026, Original_L027, Original_L028, Original_L029, Original_L030, Original_L031, Original_L032, Original_L033, Original_L034, Original_L035, Original_L036, Original_L037, Original_L038, Original_L039, Original_A010, Original_A011, Original_A012, Original_A013, Original_A014, Original_A015, Original_A016, Original_A017, Original_A018, Original_A019, Original_A020, Original_A021, Original_A022, Original_A023, Original_A024, Original_A025, Original_A026, Original_A027, Original_A028, Original_A029, Original_A030, Original_A031, Original_A032, Original_A033, Original_A034, Original_A035, Original_A036, Original_A037, Original_A038, Original_A039, Original_A040, Original_A041, Original_A042, Original_A043, Original_A044, Original_A045, Original_A046, Original_A047, Original_A048, Original_A049, Original_S010, Original_S020, Original_S021, Original_S022, Original_S023, Original_S024, Original_S030, Original_S031, Original_S032, Original_S033, Original_S034, Original_S035, Original_S036, Original_S037, Original_S038, Original_S039)
        End Function
        
    End Class
    
End Namespace
