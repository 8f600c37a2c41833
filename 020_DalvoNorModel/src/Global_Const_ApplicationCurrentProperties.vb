''' <summary>
''' Holds shared string constants, and inherits the FenleTra.Model class of the same simple name, so
''' code reached through this derived name sees the base members and these together. The first group
''' are lowercase key strings whose text mostly repeats the constant's own name. DATASET_ names data
''' sets, DIC_ names dictionaries, and DATASET_CONNECTION_ and LST_ name connections and lists.
''' Japanese-named constants hold table and hierarchy names, and one holds the splash screen's XAML
''' name. The namespace below groups option strings for client-master settings into one class per
''' setting, each with an empty-string 未設定 member.
''' </summary>
Public Class Global_Const_ApplicationCurrentProperties
    Inherits FenleTra.Model.Global_Const_ApplicationCurrentProperties


    ''' <summary>
    ''' Public Const members are implicitly Shared and their values are compiled into every
    ''' referencing assembly. Editing a string therefore needs those assemblies rebuilt. Renaming an
    ''' identifier changes nothing at run time, but editing a value changes the text that any code
    ''' comparing or looking up these keys will see.
    ''' </summary>
    Public Const DATASET_SYS As String = "dataset_sys"                                          '構成情報
    Public Const DATASET_SAGYO As String = "dataset_sagyo"                                      '作業
    Public Const DATASET_SEKKEISYO As String = "dataset_sekkeisyo"                              '設計書
    Public Const DATASET_HYOUJYUN As String = "dataset_hyoujyun"                                '標準
    Public Const DATASET_USER As String = "dataset_user"                                        'ユーザー
    Public Const DATASET_GAKUSYU As String = "dataset_gakusyu"                                  '年間学習
    Public Const DATASET_SONOTA As String = "dataset_sonota"                                    'その他
    ''' <summary>
    ''' Shares the trailing comment of DATASET_SONOTA but has a distinct value, so the two keys
    ''' never collide.
    ''' </summary>
    Public Const DATASET_SONOTA_PDFKIND As String = "dataset_sonota_pdfkind"                    'その他
    Public Const DATASET_DOWN As String = "dataset_risuto"                                  '資材ロード
    ''' <summary>
    ''' Basic unit prices and rental charges each get one standard set and one user set, giving four
    ''' names. The same four combinations reappear in the DATASET_CONNECTION_ group, so adding a
    ''' fifth kind means adding entries in both places.
    ''' </summary>
    Public Const DATASET_HYOUJYUN_KISOTANKA As String = "dataset_hyoujyun_kisotanka"            '標準基礎単価
    Public Const DATASET_HYOUJYUN_SONRYOUTANKA As String = "dataset_hyoujyun_sonryoutanka"              '標準損料
    Public Const DATASET_USER_KISOTANKA As String = "dataset_user_kisotanka"                    'ユーザー基礎単価
    Public Const DATASET_USER_SONRYOUTANKA As String = "dataset_user_sonryoutanka"                      'ユーザー損料

    ''' <summary>
    ''' Per its trailing comment, entries pair a configuration-info ID with its record. The T/A/L
    ''' segments in this and later DIC_ names are table and column codes and are kept exactly as
    ''' written.
    ''' </summary>
    Public Const DIC_SYS_INDEX_S000_A000 = "dic_sys_index_s000_a000"                            '構成情報ID,"構成情報のレコード"}
    Public Const DIC_SYS_INDEX_S000_A012 = "dic_sys_index_s000_a012"

    ''' <summary>
    ''' Design-document dictionaries; the key text carries the segment sequence, so two constants
    ''' differing only in segment order are distinct keys.
    ''' </summary>
    Public Const DIC_SEKKEISYO_INDEX_T031_L001 = "dic_sekkeisyo_index_t031_l001"                    '(設計書の仕事情報)
    Public Const DIC_SEKKEISYO_INDEX_T000_L001_L002 = "dic_sekkeisyo_index_t000_l001_l002"  '工事のfoldermei/dic工区
    Public Const DIC_SEKKEISYO_L004_T000_L001_L002 = "dic_sekkeisyo_l004_t000_l001_l002"    '工事のl002会社idmake/dic工事のl004工事格付作業所名(設計書)
    Public Const DIC_SEKKEISYO_L005_T000_L001_L002 = "dic_sekkeisyo_l005_t000_l001_l002"    '工事のl002会社idmake/dic工事のl005工事分類作業所名(設計書)
    Public Const DIC_SEKKEISYO_L002_T000_L001_L005 = "dic_sekkeisyo_l002_t000_l001_l005"    '工事のl002会社idmake/dic工事のl005工事分類作業所名(設計書)
    Public Const DIC_SEKKEISYO_L002_T000_L001_L004_L003 = "dic_sekkeisyo_l002_t000_l001_l004_l003"  'info設計書の工事のl002会社idmake/dic工事のl004工事格付/l003工事格付里程
    Public Const DIC_SEKKEISYO_INDEX_T000_L001_LEBEL = "dic_sekkeisyo_index_t000_l001_lebel"

    Public Const DIC_SEKKEISYO_INDEX_T010_A000 = "dic_sekkeisyo_index_t010_a000"              '(工種)
    Public Const DIC_SEKKEISYO_INDEX_T014_A000 = "dic_sekkeisyo_index_t014_a000"             '(設計書種目)
    Public Const DIC_SEKKEISYO_INDEX_T020_A000 = "dic_sekkeisyo_index_t020_a000"              '(構造物)
    Public Const DIC_SEKKEISYO_INDEX_T024_A000 = "dic_sekkeisyo_index_t024_a000"           '(施工量)

    ''' <summary>
    ''' INDEX and PROPERTY variants name the same table and segments but have different values, so
    ''' each gets its own entry wherever they are stored side by side.
    ''' </summary>
    Public Const DIC_SEKKEISYO_INDEX_T040_L001_L002 = "dic_sekkeisyo_index_t040_l001_l002"  '工事/dic工事list              '(代価table)
    Public Const DIC_SEKKEISYO_PROPERTY_T040_L001_L002 = "dic_sekkeisyo_property_t040_l001_l002"  '工事/dic工事list              '(代価table)
    Public Const DIC_SEKKEISYO_INDEX_T041_L001_L002_I000_L004 = "dic_sekkeisyo_index_t041_l001_l002_i000_l004" '工事/dic工事list/i000歩掛親id/l004_歩掛分類                 '(工事名) 
    Public Const DIC_SEKKEISYO_INDEX_T042_L001_L002_I000_A001 = "dic_sekkeisyo_index_t042_l001_l002_i000_a001"                 '(工種)
    Public Const DIC_SEKKEISYO_INDEX_T043_L001_L002_I000_L010_L003_L011 = "dic_sekkeisyo_index_t042_l001_l002_i000_l010_l003_l011"                 '(工種)

    ''' <summary>
    ''' Priority-order dictionaries come in a two-by-two grid: basic unit price or rental charge,
    ''' keyed by data set or by unit-price name. Each cell has its own distinct string.
    ''' </summary>
    Public Const DIC_SEKKEISYO_KISOTANKA_YUUSENJUN_DATASET = "dic_sekkeisyo_kisotanka_yuusenjun_dataset"        '優先順位 
    Public Const DIC_SEKKEISYO_SONRYOUTANKA_YUUSENJUN_DATASET = "dic_sekkeisyo_sonryoutanka_yuusenjun_dataset"        '優先順位 
    Public Const DIC_SEKKEISYO_KISOTANKA_YUUSENJUN_TANKANAME = "dic_sekkeisyo_kisotanka_yuusenjun_tankaname"        '優先順位 
    Public Const DIC_SEKKEISYO_SONRYOUTANKA_YUUSENJUN_TANKANAME = "dic_sekkeisyo_sonryoutanka_yuusenjun_tankaname"        '優先順位 
    ''' <summary>
    ''' Standard tables use codes in the T1xx range, and their user counterparts use the same code
    ''' plus 100. For example, T114 pairs with T214 below, T124 with T224, and T154 with T254. Keep
    ''' that offset when adding a paired constant.
    ''' </summary>
    Public Const DIC_HYOUJYUN_INDEX_T114_A000 = "dic_hyoujyun_index_t114_a000"
    Public Const DIC_HYOUJYUN_A000_T114_A004_D000_D001 = "dic_hyoujyun_a000_t114_a004_d000_d001"
    ''' <summary>
    ''' Mirrors the two T114 constants above for the user table T214, with the same segment layout
    ''' after the table code.
    ''' </summary>
    Public Const DIC_USER_INDEX_T214_A000 = "dic_user_index_t214_a000"                          '（ユーザー基礎単価）基礎単価_自動生成用
    Public Const DIC_USER_A000_T214_A004_D000_D001 = "dic_user_a000_t214_a004_d000_d001"            '（ユーザー基礎単価）基礎単価_自動生成用

    ''' <summary>
    ''' Standard rental-charge table T124, paired with user table T224 two lines down.
    ''' </summary>
    Public Const DIC_HYOUJYUN_INDEX_T124_A000 = "dic_hyoujyun_index_t124_a000"                          '（基準）標準損料単価
    Public Const DIC_HYOUJYUN_A000_T124_A004_D000_D001 = "dic_hyoujyun_a000_t124_a004_d000_d001"            '（基準）"標準損料単価
    Public Const DIC_USER_INDEX_T224_A000 = "dic_user_index_t224_a000"                         '（ユーザー）標準損料
    Public Const DIC_USER_A000_T224_A004_D000_D001 = "dic_user_a000_t224_a004_d000_d001"            '（ユーザー）標準損料単価

    ''' <summary>
    ''' Three dictionaries over one table differ only in which segment leads the name (INDEX, A000
    ''' or L003). Each is a separate key, and the same triple is mirrored for user table T227.
    ''' </summary>
    Public Const DIC_HYOUJYUN_INDEX_T127_L000_A000_L003 = "dic_hyoujyun_index_t127_l000_a000_l003"
    Public Const DIC_HYOUJYUN_A000_T127_L000_A004_D000_D001 = "dic_hyoujyun_a000_t127_l000_a004_d000_d001"
    Public Const DIC_HYOUJYUN_L003_T127_L000_A000 = "dic_hyoujyun_l003_t127_l000_a000"

    Public Const DIC_USER_INDEX_T227_L000_A000_L003 = "dic_user_index_t227_l000_a000_l003"
    Public Const DIC_USER_A000_T227_L000_A004_D000_D001 = "dic_user_a000_t227_l000_a004_d000_d001"
    Public Const DIC_USER_L003_T227_L000_A000 = "dic_user_l003_t227_l000_a000"

    ''' <summary>
    ''' Standard rental detail table T128 gets four dictionary names, mirrored by user table T228
    ''' below.
    ''' </summary>
    Public Const DIC_HYOUJYUN_INDEX_T128_D000_D001_A000_L003_L004 = "dic_hyoujyun_index_t128_d000_d001_a000_l003_l004"          '（基準）標準損料単価
    Public Const DIC_HYOUJYUN_A000_T128_A000_D000_D001 = "dic_hyoujyun_a000_t128_a000_d000_d001"         '（基準）標準損料単価
    Public Const DIC_HYOUJYUN_L003_L004_T128_D000_D001_A000_A010 = "dic_hyoujyun_l003_l004_t128_d000_d001_a000_a010"
    Public Const DIC_HYOUJYUN_L004_T128_D000_D001_A000_L003_A011 = "dic_hyoujyun_l003_t128_d000_d001_a000_l003_a011"

    Public Const DIC_USER_INDEX_T228_D000_D001_A000_L003_L004 = "dic_user_index_t228_d000_d001_a000_l003_l004"          '（ユーザー）損料単価
    Public Const DIC_USER_A000_T228_A000_D000_D001 = "dic_user_a000_t228_a000_d000_d001"         '（ユーザー）損料単価
    Public Const DIC_USER_L003_L004_T228_D000_D001_A000_A010 = "dic_user_l003_l004_t228_d000_d001_a000_a010"
    Public Const DIC_USER_L004_T228_D000_D001_A000_L003_A011 = "dic_user_l003_t228_d000_d001_a000_l003_a011"

    ''' <summary>
    ''' Standard per-year series T150 to T154 is mirrored by user series T250 to T254. The index
    ''' names repeat the segment list L000_A000_L003 for each table.
    ''' </summary>
    Public Const DIC_HYOUJYUN_INDEX_T150_L000_A000_L003 = "dic_hyoujyun_index_t150_l000_a000_l003"
    Public Const DIC_HYOUJYUN_L003_T150_L000_A000 = "dic_hyoujyun_l003_t150_l000_a000"    '（標準/歩掛年度)

    Public Const DIC_HYOUJYUN_INDEX_T151_L000_A000_L003_I000_I001_L004 = "dic_hyoujyun_index_t151_l000_a000_l003_i000_i001_l004"
    Public Const DIC_HYOUJYUN_INDEX_T152_L000_A000_L003 = "dic_hyoujyun_index_t152_l000_a000_l003"
    Public Const DIC_HYOUJYUN_INDEX_T153_L000_A000_I000_L010_L003_L011 = "dic_hyoujyun_index_t153_l000_a000_i000_l010_l003_l011"

    ''' <summary>
    ''' Machine-operation unit price, per the trailing comment. Its second dictionary leads with two
    ''' segments, L000_A000, instead of one.
    ''' </summary>
    Public Const DIC_HYOUJYUN_INDEX_T154_L000_A000 = "dic_hyoujyun_index_t154_l000_a000"  '（標準)　機械運転単価
    Public Const DIC_HYOUJYUN_L000_A000_T154_A004_D000_D001 = "dic_hyoujyun_l000_a000_t154_a004_d000_d001"

    ''' <summary>
    ''' User counterpart of the T150 series (150 + 100 = 250), segment for segment.
    ''' </summary>
    Public Const DIC_USER_INDEX_T250_L000_A000_L003 = "dic_user_index_t250_l000_a000_l003"
    Public Const DIC_USER_L003_T250_L000_A000 = "dic_user_l003_t250_l000_a000"    '（ユーザー/歩掛年度)

    Public Const DIC_USER_INDEX_T251_L000_A000_L003_I000_I001_L004 = "dic_user_index_t251_l000_a000_l003_i000_i001_l004"
    Public Const DIC_USER_INDEX_T252_L000_A000_L003 = "dic_user_index_t252_l000_a000_l003"
    Public Const DIC_USER_INDEX_T253_L000_A000_I000_L010_L003_L011 = "dic_user_index_t253_l000_a000_i000_l010_l003_l011"

    Public Const DIC_USER_INDEX_T254_L000_A000 = "dic_user_index_t254_l000_a000"  '（ユーザー)　機械運転単価
    Public Const DIC_USER_L000_A000_T254_A004_D000_D001 = "dic_user_l000_a000_t254_a004_d000_d001"


    ''' <summary>
    ''' A second standard series, T160 to T164, with the same structure as T150 to T154. It is
    ''' mirrored by user series T260 to T264.
    ''' </summary>
    Public Const DIC_HYOUJYUN_INDEX_T160_L000_A000_L003 = "dic_hyoujyun_index_t160_l000_a000_l003"
    Public Const DIC_HYOUJYUN_L003_T160_L000_A000 = "dic_hyoujyun_l003_t160_l000_a000"    '（標準/歩掛年度)

    Public Const DIC_HYOUJYUN_INDEX_T161_L000_A000_L003_I000_I001_L004 = "dic_hyoujyun_index_t161_l000_a000_l003_i000_i001_l004"
    Public Const DIC_HYOUJYUN_INDEX_T162_L000_A000_L003 = "dic_hyoujyun_index_t162_l000_a000_l003"
    Public Const DIC_HYOUJYUN_INDEX_T163_L000_A000_I000_L010_L003_L011 = "dic_hyoujyun_index_t163_l000_a000_i000_l010_l003_l011"

    Public Const DIC_HYOUJYUN_INDEX_T164_L000_A000 = "dic_hyoujyun_index_t164_l000_a000"  '（標準)　機械運転単価
    Public Const DIC_HYOUJYUN_L000_A000_T164_A004_D000_D001 = "dic_hyoujyun_l000_a000_t164_a004_d000_d001"

    Public Const DIC_USER_INDEX_T260_L000_A000_L003 = "dic_user_index_t260_l000_a000_l003"
    Public Const DIC_USER_L003_T260_L000_A000 = "dic_user_l003_t260_l000_a000"    '（ユーザー/歩掛年度)

    Public Const DIC_USER_INDEX_T261_L000_A000_L003_I000_I001_L004 = "dic_user_index_t261_l000_a000_l003_i000_i001_l004"
    Public Const DIC_USER_INDEX_T262_L000_A000_L003 = "dic_user_index_t262_l000_a000_l003"
    Public Const DIC_USER_INDEX_T263_L000_A000_I000_L010_L003_L011 = "dic_user_index_t263_l000_a000_i000_l010_l003_l011"

    Public Const DIC_USER_INDEX_T264_L000_A000 = "dic_user_index_t264_l000_a000"  '（ユーザー)　機械運転単価
    Public Const DIC_USER_L000_A000_T264_A004_D000_D001 = "dic_user_l000_a000_t264_a004_d000_d001"


    ''' <summary>
    ''' Miscellaneous dictionaries; the T430 pair keys the same table two ways, once led by INDEX
    ''' and once by the A000/I010/L003 segments.
    ''' </summary>
    Public Const DIC_SONOTA_INDEX_T400_A000_L003 = "dic_sonota_index_t400_a000_l003" 'A000 index/L003（ー）
    Public Const DIC_SONOTA_INDEX_T430_I000_A000_L003 = "dic_sonota_index_t430_i000_a000_l003"   'I000 ある必要あり
    Public Const DIC_SONOTA_A000_I010_L003_T430_A010_I000 = "dic_sonota_a000_i010_l003_t430_a010_i000"   't430 A010 index(I010/L003)
    Public Const DIC_SONOTA_INDEX_T436_L001 = "dic_sonota_index_t436_l001"
    ''' <summary>
    ''' Unit-price revision dictionaries keep the plus-100 pairing, with standard T110 and T120
    ''' matched by user T210 and T220.
    ''' </summary>
    Public Const DIC_KISOTANKA_INDEX_T110_A000 = "dic_kisotanka_index_t110_a000" '基礎単価改定
    Public Const DIC_SONRYOUTANKA_INDEX_T120_A000 = "dic_sonryoutanka_index_t120_a000"
    Public Const DIC_KISOTANKA_INDEX_T210_A000 = "dic_kisotanka_index_t210_a000" '基礎単価改定
    Public Const DIC_SONRYOUTANKA_INDEX_T220_A000 = "dic_sonryoutanka_index_t220_a000"

    Public Const DIC_LST_INDEX_TANKANAME_TABLE = "dic_lst_index_tankaname_table"

    ''' <summary>
    ''' Connection data set names cover the design document plus the same four standard/user by
    ''' basic/rental combinations as the DATASET_ names at the top.
    ''' </summary>
    Public Const DATASET_CONNECTION_SEKKEISYO As String = "dataset_connection_sekkeisyo"
    Public Const DATASET_CONNECTION_HYOUJYUN_KISOTANKA As String = "dataset_connection_hyoujyun_kisotanka"
    Public Const DATASET_CONNECTION_HYOUJYUN_SONRYOUTANKA As String = "dataset_connection_hyoujyun_sonryoutanka"
    Public Const DATASET_CONNECTION_USER_KISOTANKA As String = "dataset_connection_user_kisotanka"
    Public Const DATASET_CONNECTION_USER_SONRYOUTANKA As String = "dataset_connection_user_sonryoutanka"

    ''' <summary>
    ''' List keys for unit-price types and unit-price names.
    ''' </summary>
    Public Const LST_TANKASYURUI As String = "lst_tankasyurui"
    Public Const LST_TANKANAME As String = "lst_tankaname"

    ''' <summary>
    ''' From here, most values equal the identifier text, including the Japanese. The suffix _dic階層
    ''' gives each detail table a separate hierarchy-dictionary name.
    ''' </summary>
    Public Const T156_単価表_階層 = "T156_単価表_階層"
    Public Const T156_単価表_明細 = "T156_単価表_明細"
    Public Const T156_単価表_明細_dic階層 = "T156_単価表_明細_dic階層"

    Public Const T154_単価表_機械運転_明細 = "T154_単価表_機械運転_明細"
    Public Const T154_単価表_機械運転_明細_dic階層 = "T154_単価表_機械運転_明細_dic階層"

    Public Const T116_基礎単価_階層 = "T116_基礎単価_階層"
    Public Const T116_基礎単価_明細 = "T116_基礎単価_明細"
    Public Const T116_基礎単価_明細_dic階層 = "T116_基礎単価_明細_dic階層"
    ''' <summary>
    ''' Unlike its neighbours, this value carries no table code.
    ''' </summary>
    Public Const 基礎単価_AI用 = "基礎単価_AI用"

    Public Const T124_損料_明細 = "T124_損料単価_明細"
    Public Const T124_損料_明細_dic階層 = "T124_損料単価_明細_dic階層"

    ''' <summary>
    ''' User basic-unit-price detail tables T214 and T216 each get a detail name and a
    ''' hierarchy-dictionary name.
    ''' </summary>
    Public Const T214_基礎単価User_明細 = "T214_基礎単価User_明細"
    Public Const T214_基礎単価User_明細_dic階層 = "T214_基礎単価User_明細_dic階層"


    Public Const T216_基礎単価User_明細 = "T216_基礎単価User_明細"
    Public Const T216_基礎単価User_明細_dic階層 = "T216_基礎単価User_明細_dic階層"


    ''' <summary>
    ''' User unit-price tables T254 and T256 follow the same detail and hierarchy-dictionary naming.
    ''' </summary>
    Public Const T254_単価表User_明細 = "T254_単価表User_明細"
    Public Const T254_単価表User_明細_dic階層 = "T254_単価表User_明細_dic階層"
    Public Const T256_単価表User_明細 = "T256_単価表User_明細"
    Public Const T256_単価表ser_明細_dic階層 = "T256__単価表User_明細_dic階層"
    ''' <summary>
    ''' SplashScreen.xaml
    ''' </summary>
    Public Const XAML_SPLASHSCREEN As String = "SplashScreen"


    ''' <summary>
    ''' Calculation-data dictionary key; it is not tied to any table code.
    ''' </summary>
    Public Const DIC_CALC_DATA As String = "dic_calc_data"


End Class

Namespace Global_Const_発注者マスター

    Public Class 表示設定
        ''' <summary>
        ''' Every class in this namespace starts with 未設定 set to the empty string, so an unset or
        ''' blank setting compares equal to it.
        ''' </summary>
        Public Const 未設定 As String = ""
        ''' <summary>
        ''' The values keep slashes and parentheses that an identifier cannot hold. Stored or
        ''' compared text must match the value, not the identifier.
        ''' </summary>
        Public Const 広島県201407以前63パッケージ版_201408以降209_207_パッケージ版 As String = "広島県2014/07以前63パッケージ版_2014/08以降209(207)パッケージ版"
        Public Const 広島市201409以前63パッケージ版_201410以降209_207_パッケージ版 As String = "広島市2014/09以前63パッケージ版_2014/10以降209(207)パッケージ版"

        Public Const 広島市水道201409以前63パッケージ版_201410以降209_207_パッケージ版 As String = "広島市水道2014/09以前63パッケージ版_2014/10以降209(207)パッケージ版"
        Public Const 三原市_単価適用日_201604以降319パッケージ版 As String = "三原市_単価適用日_2016/04以降319パッケージ版"
        Public Const 岡山歩掛25年度以前63パッケージ版_26年度以降209_207パッケージ版 As String = "岡山歩掛25年度以前63パッケージ版_26年度以降209(207)パッケージ版"
        Public Const 上水早着版 As String = "上水早着版"
        Public Const 長崎県_207P版 As String = "長崎県_207P版"

        Public Const 国交省201510以前209_207パッケージ版_201510以降319パッケージ版 As String = "国交省2015/10以前209(207)パッケージ版_2015/10以降319パッケージ版"
        Public Const 福山市_単価適用日_201604以降319パッケージ版 As String = "福山市_単価適用日_2016/04以降319パッケージ版"
        Public Const 単価適用日_4月1日固定 As String = "単価適用日_4月1日固定"
    End Class
    ''' <summary>
    ''' フィルタを絞り込む経費区分ルール
    ''' </summary>
    Public Class 経費区分_絞込キーワード_ルール
        ''' <summary>
        ''' The only non-empty option describes, by its own name, a rule for narrowing the filter
        ''' keyword by expense category.
        ''' </summary>
        Public Const 未設定 As String = ""
        Public Const 広島市上水_201506以降 As String = "広島市上水_201506以降"
    End Class
    Public Class 特殊設定
        Public Const 未設定 As String = ""
        ''' <summary>
        ''' 全国 and 全国ID are separate constants, one a label and one an identifier.
        ''' </summary>
        Public Const 全国 As String = "全国"
        ''' <summary>
        ''' The ID is held as an eight-character string, so comparisons are textual and a numeric
        ''' form of the same digits would not match it.
        ''' </summary>
        Public Const 全国ID As String = "10000000"
    End Class
    ''' <summary>
    ''' (表示用_日付　適用ロジック)
    ''' </summary>
    Public Class BugakariNengetu
        ''' <summary>
        ''' Options for picking which rate year is displayed. Most are a threshold month relative to
        ''' the unit-price application date.
        ''' </summary>
        Public Const 未設定 As String = ""
        Public Const 画面指定 As String = "画面指定"
        Public Const 国交省 As String = "国交省"
        Public Const 広島市委託 As String = "広島市委託"
        Public Const 呉市上下水道局 As String = "呉市上下水道局"
        Public Const 大阪府 As String = "大阪府"
        Public Const 大阪府枚方市 As String = "大阪府枚方市"
        ''' <summary>
        ''' Month-threshold rule: with April as the threshold, a date in May selects the same year,
        ''' and a date in March selects the previous year. The variants below differ only in the
        ''' threshold month or in an extra suffix.
        ''' </summary>
        Public Const 単価適用日が4月以降の場合は同年度_4月より前の場合は前年度 As String = "[単価適用日]が4月以降の場合は同年度、4月より前の場合は前年度"
        ''' <summary>
        ''' Shifts the result one year further back than the rule above: May gives the previous
        ''' year, and March gives the year before that.
        ''' </summary>
        Public Const 単価適用日が4月以降の場合は前年度_4月より前の場合は前々年度 As String = "[単価適用日]が4月以降の場合は前年度、4月より前の場合は前々年度"
        Public Const 単価適用日が4月以降の場合は前年度_4月より前の場合は前々年度_建築_小田原市 As String = "[単価適用日]が4月以降の場合は前年度、4月より前の場合は前々年度_建築_小田原市"
        Public Const 単価適用日が6月以降の場合は同年度_6月より前の場合は前年度 As String = "[単価適用日]が6月以降の場合は同年度、6月より前の場合は前年度"

        Public Const 単価適用日が7月以降の場合は同年度_7月より前の場合は前年度 As String = "[単価適用日]が7月以降の場合は同年度、7月より前の場合は前年度"
        Public Const 単価適用日が7月以降の場合は同年度_7月より前の場合は前年度_神奈川県 As String = "[単価適用日]が7月以降の場合は同年度、7月より前の場合は前年度_神奈川県"
        Public Const 単価適用日が7月以降の場合は同年度_7月より前の場合は前年度_小田原市水道 As String = "[単価適用日]が7月以降の場合は同年度、7月より前の場合は前年度_小田原市水道"

        Public Const 単価適用日が8月以降の場合は同年度_8月より前の場合は前年度 As String = "[単価適用日]が8月以降の場合は同年度、8月より前の場合は前年度"
        Public Const 単価適用日が9月以降の場合は同年度_9月より前の場合は前年度 As String = "[単価適用日]が9月以降の場合は同年度、9月より前の場合は前年度"

        Public Const 単価適用日が10月以降の場合は同年度_10月より前の場合は前年度 As String = "[単価適用日]が10月以降の場合は同年度、10月より前の場合は前年度"
        ''' <summary>
        ''' Values ending in _2 or in a client name repeat an earlier rule's wording. The suffix
        ''' keeps them distinct strings, so each can be selected and branched on separately.
        ''' </summary>
        Public Const 単価適用日が10月以降の場合は同年度_10月より前の場合は前年度_2 As String = "[単価適用日]が10月以降の場合は同年度、10月より前の場合は前年度_2"
        Public Const 単価適用日が10月以降の場合は同年度_10月より前の場合は前年度_東京都水道局 As String = "[単価適用日]が10月以降の場合は同年度、10月より前の場合は前年度_東京都水道局"


        Public Const 単価適用日が11月以降の場合は同年度_11月より前の場合は前年度 As String = "[単価適用日]が11月以降の場合は同年度、11月より前の場合は前年度"
        Public Const 単価適用日が11月以降の場合は同年度_11月より前の場合は前年度_2 As String = "[単価適用日]が11月以降の場合は同年度、11月より前の場合は前年度_2"

        ''' <summary>
        ''' These values name a new-year switch month that itself changes by fiscal year, rather
        ''' than one fixed threshold.
        ''' </summary>
        Public Const 新年度適用月_2015年度以降6月_2014年以前8月 As String = "新年度適用月_2015年度以降6月_2014年以前8月"
        Public Const 新年度適用月_2015年度以降6月_2014年以前8月_呉市水道 As String = "新年度適用月_2015年度以降6月_2014年以前8月_呉市水道"
        Public Const 新年度適用月_2016年以降10月_2015年度6月_2014年以前8月 As String = "新年度適用月_2016年以降10月_2015年度6月_2014年以前8月"

    End Class
    Public Class 歩掛年月_ルール
        Public Const 未設定 As String = ""
        ''' <summary>
        ''' The single non-empty option restricts the rate months shown to those the user has
        ''' permission for.
        ''' </summary>
        Public Const 権限のある歩掛年月のみを表示 As String = "権限のある歩掛年月のみを表示"

    End Class


    ''' <summary>
    ''' Options for which basic unit price is adopted. Most switch from the cheapest price to the
    ''' average price at a cutoff date written into the value.
    ''' </summary>
    Public Class Kiso_Saiyou

        ''' <summary>
        ''' This empty public constructor makes instances creatable. All members are Const, so an
        ''' instance holds no per-instance state.
        ''' </summary>
        Public Sub New()

        End Sub
        Public Const 平成26年度4月1日以前_安値_以降_平均 As String = "平成26年度4月1日以前[安値]、以降[平均]"
        Public Const 平成26年度10月1日以前_安値_以降_平均 As String = "平成26年度10月1日以前[安値]、以降[平均]"
        Public Const 平成27年度7月1日以前_安値_以降_平均 As String = "平成27年度07月1日以前[安値]、以降[平均]"

        Public Const 平成28年度4月1日以前_安値_以降_平均 As String = "平成28年度4月1日以前[安値]、以降[平均]"
        ''' <summary>
        ''' Same switch as the line above, but between the building-category cheap and average
        ''' prices.
        ''' </summary>
        Public Const 平成28年度4月1日以前_建築安値_以降_建築平均 As String = "平成28年度04月1日以前[建築安値]、以降[建築平均]"

        Public Const 平成26年度4月1日以前_市場単価安値_以降_市場単価平均 As String = "平成26年度4月1日以前[市場単価安値]、以降[市場単価平均]"
        Public Const 平成26年度10月1日以前_市場単価安値_以降_市場単価平均 As String = "平成26年度10月1日以前[市場単価安値]、以降[市場単価平均]"
        Public Const 平成27年度7月1日以前_市場単価安値_以降_市場単価平均 As String = "平成27年度07月1日以前[市場単価安値]、以降[市場単価平均]"
        Public Const 平成28年度4月1日以前_市場単価建築安値_以降_市場単価建築平均 As String = "平成28年度4月1日以前[市場単価建築安値]、以降[市場単価建築平均]"

        Public Const 平成27年度7月1日以前_協会最低価格_以降_協会平均価格 As String = "平成27年度07月1日以前[協会最低価格]、以降[協会平均価格]"
        Public Const 平成27年度7月1日以前_下水安値_以降_下水平均 As String = "平成27年度07月1日以前[下水安値]、以降[下水平均]"

        ''' <summary>
        ''' A three-stage rule: cheapest, then average from the first cutoff, then the association
        ''' minimum again from a later date.
        ''' </summary>
        Public Const 平成27年度7月1日以前_協会最低価格_以降_協会平均価格_平成28年度1月以降_協会最低価格 As String = "平成27年度07月1日以前[協会最低価格]、以降[協会平均価格]、平成28年度1月以降[協会最低価格]"
        Public Const 令和05年度5月1日以前_基本単価安値_以降_基本単価平均 As String = "令和05年度5月1日以前[安値]、以降[平均]"

        Public Const 令和05年度5月1日以前_市場単価安値_以降_市場単価平均 As String = "令和05年度5月1日以前[市場単価安値]、以降[市場単価平均]"
        Public Const 令和05年度5月1日以前_協会最低価格_以降_協会平均価格 As String = "令和05年度5月1日以前[協会最低価格]、以降[協会平均価格]"
        Public Const 令和05年度5月1日以前_下水安値_以降_下水平均 As String = "令和05年度5月1日以前[下水安値]、以降[下水平均]"
        Public Const 令和05年度5月1日以前_市場単価建築安値_以降_市場単価建築平均 As String = "令和05年度5月1日以前[市場単価建築安値]、以降[市場単価建築平均]"

        ''' <summary>
        ''' Fallback options: the named price is used, and the second source in brackets applies
        ''' only when the first has none.
        ''' </summary>
        Public Const 安値_無ければ建設物価 As String = "[安値]_無ければ[建設物価]"
        Public Const 平均_無ければ建設物価 As String = "[平均]_無ければ[建設物価]"
        Public Const 市場単価安値_無ければ土木コスト情報 As String = "[市場単価安値]_無ければ[土木コスト情報]"
        Public Const 市場単価平均_無ければ土木コスト情報 As String = "[市場単価平均]_無ければ[土木コスト情報]"

    End Class

    ''' <summary>
    ''' Options for choosing which year and month of unit-price data apply, relative to the
    ''' unit-price application date or to the rate fiscal year.
    ''' </summary>
    Public Class Kiso_TekiyouNengetu
        Public Const 未設定 As String = ""
        Public Const 単価適用日と同年同月 As String = "[単価適用日]と同年同月"
        Public Const 単価適用日と同年前月 As String = "[単価適用日]と同年前月"
        ''' <summary>
        ''' Looks for the exact month first and falls back to the nearest available month when that
        ''' month has no data.
        ''' </summary>
        Public Const 単価適用日と同年同月_ない場合は直近月 As String = "[単価適用日]と同年同月、ない場合は直近月"
        ''' <summary>
        ''' The leading underscore is needed because a Visual Basic identifier cannot begin with a
        ''' digit. The value starts with the digit directly.
        ''' </summary>
        Public Const _2018年4月の時は1月_単価適用日と同年同月_ない場合は直近月 As String = "2018年4月の時は1月、ほかは[単価適用日]と同年同月、ない場合は直近月"

        Public Const 単価適用日と同年同月_同年10月があれば10月 As String = "[単価適用日]と同年同月、同年10月があれば10月"


        Public Const 単価適用日の同年度の4月 As String = "[単価適用日]の同年度の4月"

        ''' <summary>
        ''' The previous fiscal year's newest data is used, whatever month the application date
        ''' falls in.
        ''' </summary>
        Public Const 単価適用日の前年度の最新 As String = "[単価適用日]の前年度の最新"

        Public Const 単価適用日の前年度同月 As String = "[単価適用日]の前年度同月"

        Public Const 単価適用日の前年度同月_ない場合は直近月 As String = "[単価適用日]の前年度同月、ない場合は直近月"

        Public Const 単価適用日の前年度の4月 As String = "[単価適用日]の前年度の4月"


        Public Const 単価適用日の同年度の最新 As String = "[単価適用日]の同年度の最新"
        Public Const 歩掛年度内で最新単価 As String = "歩掛年度内で最新単価"
        Public Const 最新単価 As String = "最新単価"
        Public Const 歩掛_単価適用日の古い日付の年度内で最新単価 As String = "歩掛_単価適用日の古い日付の年度内で最新単価"
        Public Const 広島市水道_平成28年度損料1 As String = "広島市水道_平成28年度損料1"
        Public Const 広島市水道_平成28年度損料2 As String = "広島市水道_平成28年度損料2"
        Public Const 広島県_損料 As String = "広島県_損料"


        ''' <summary>
        ''' Extends 歩掛年度内で最新単価 with a nearest-month fallback when the rate year holds no data.
        ''' </summary>
        Public Const 歩掛年度内で最新単価_歩掛年度内にない場合は直近月 As String = "歩掛年度内で最新単価、歩掛年度内にない場合は直近月"     '2017/05

        Public Const 単価適用日が1_2月の場合は3月 As String = "[単価適用日]が1～2月の場合は3月"

        ''' <summary>
        ''' Quarterly mapping that wraps across the year end. For example, August falls in 7～9 and
        ''' gives July, while February falls in 10～3 and gives October.
        ''' </summary>
        Public Const 単価適用日が4_6月の場合は4月_7_9月の場合は7月_10_3月の場合は10月 As String = "[単価適用日]が4～6月の場合は4月、7～9月の場合は7月、10～3月の場合は10月"
        Public Const 単価適用日が4_6月__7_9月__10_12__1_3月でそれぞれ開始月を採用 As String = "[単価適用日]が4～6月・7～9月・10～12・1～3月でそれぞれ開始月を採用"

        Public Const 単価適用日が7_9月の場合は7月__10_6月の場合は10月 As String = "[単価適用日]が7～9月の場合は7月、10～6月の場合は10月"


        ''' <summary>
        ''' Each quarter maps to the previous quarter's start month. For example, May gives January
        ''' and November gives July.
        ''' </summary>
        Public Const 単価適用日が4_6月の場合は1月__7_9月の場合は4月__10_12月の場合は7月__1_3月の場合は10月 As String = "[単価適用日]が4～6月の場合は1月、7～9月の場合は4月、10～12月の場合は7月、1～3月の場合は10月"
        Public Const 単価適用日が4_6月の場合は1月__7_9月の場合は4月__10_12月の場合は7月__1_3月の場合は10月_R0406以前の場合は直近月 As String = "[単価適用日]が4～6月の場合は1月、7～9月の場合は4月、10～12月の場合は7月、1～3月の場合は10月_R0406以前の場合は直近月"
        Public Const 単価適用日が4_6月の場合は1月__7_9月の場合は7月__10_3月の場合は10月 As String = "[単価適用日]が4～6月の場合は1月、7～9月の場合は7月、10～3月の場合は10月"
        ''' <summary>
        ''' The value carries an extra clause for dates before a cutoff, which the identifier omits.
        ''' Only the full value text identifies the option.
        ''' </summary>
        Public Const 単価適用日が5_6月の場合は4月__7_9月の場合は7月__10_12月の場合は10月__1_4月の場合は1月 As String = "[単価適用日]が5～6月の場合は4月、7～9月の場合は7月、10～12月の場合は10月、1～4月の場合は1月_R0505以前の場合は4～6月の場合は1月、7～9月の場合は7月、10～3月の場合は10月_佐賀県"
        Public Const 単価適用日が5_7月の場合は4月__8_10月の場合は7月__11_1月の場合は10月__2_4月の場合は1月 As String = "[単価適用日]が5～7月の場合は4月、8～10月の場合は7月、11～1月の場合は10月、2～4月の場合は1月"
        ''' <summary>
        ''' The value chains two earlier-dated mappings after the current one, so one string encodes
        ''' three periods.
        ''' </summary>
        Public Const 単価適用日が7_9月の場合は7月__10_12月の場合は10月__1_6月の場合は1月 As String = "[単価適用日]が7～9月の場合は7月、10～12月の場合は10月、1～6月の場合は1月_R0605以前の場合は5～6月の場合は4月、7～9月の場合は7月、10～12月の場合は10月、1～4月の場合は1月_R0505以前の場合は4～6月の場合は1月、7～9月の場合は7月、10～3月の場合は10月_佐賀県"
        Public Const 単価適用日が3_4月の場合は10月__5_10月の場合は4月__11_2月の場合は10月 As String = "[単価適用日]が3～4月の場合は10月、5～10月の場合は4月、11～2月の場合は10月"
        Public Const 単価適用日が3_4月の場合は11月__5_10月の場合は4月__11_2月の場合は11月 As String = "[単価適用日]が3～4月の場合は11月、5～10月の場合は4月、11～2月の場合は11月"
        Public Const 単価適用日が4_8月の場合は3月__9_10月の場合は8月__11_12月の場合は10月__1_3月の場合は12月 As String = "[単価適用日]が4～8月の場合は3月、9～10月の場合は8月、11～12月の場合は10月、1～3月の場合は12月"
        ''' <summary>
        ''' Each half-year takes a preferred month and falls back to its own start month. For
        ''' example, June tries March, then April if March has no data.
        ''' </summary>
        Public Const 単価適用日が4_9月の場合は3月_無い場合は4月__10_3月の場合は9月_無い場合は10月 As String = "[単価適用日]が4～9月の場合は3月(無い場合は4月)、10～3月の場合は9月(無い場合は10月)"
        Public Const 単価適用日が4_9月の場合は4月_10_3月の場合は10月 As String = "[単価適用日]が4～9月の場合は4月、10～3月の場合は10月"
        Public Const 単価適用日が3_5月の場合は1月__7_8月の場合は4月__9_11月の場合は7月__12_2月の場合は10月 As String = "[単価適用日]が3～5月の場合は1月、7～8月の場合は4月、9～11月の場合は7月、12～2月の場合は10月"

        ''' <summary>
        ''' Dates from April to September aim at July, and dates from October to March aim at
        ''' January. When the target month has no data, the same year's April or October is used
        ''' instead.
        ''' </summary>
        Public Const 単価適用日4_9月_同年度7月__10月_3月_同年度1月_ない場合は同年度4月_10月 As String = "[単価適用日]4～9月→同年度7月、10月～3月→同年度1月、ない場合は同年度4月,10月"

        Public Const 単価適用日が5月以降は最新単価_R0504以前は歩掛年度内で最新単価_神奈川県 As String = "[単価適用日]が5月以降は最新単価、R0504以前は歩掛年度内で最新単価_神奈川県"

        ''' <summary>
        ''' Both options switch at a cutoff to the same-year April rule. They differ only in whether
        ''' January or March of the previous year applies afterwards.
        ''' </summary>
        Public Const 単価適用日の前年度の1月_R0603以前の場合は単価適用日の同年度の4月 As String = "[単価適用日]の前年度の1月、R0603以前の場合は[単価適用日]の同年度の4月"
        Public Const 単価適用日の前年度の3月_R0603以前の場合は単価適用日の同年度の4月 As String = "[単価適用日]の前年度の3月、R0603以前の場合は[単価適用日]の同年度の4月"

    End Class

End Namespace
