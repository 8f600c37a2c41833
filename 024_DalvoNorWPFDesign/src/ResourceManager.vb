Imports System.Windows
Imports System.Windows.Interop
Imports System.Windows.Media
Imports System.Windows.Media.Imaging

''' <summary>
''' Resolves an icon name to a WPF ImageSource from this assembly's resources. Any name that is not
''' listed here is handed to ZalneMex.ResourceManager. A name listed in both places is
''' therefore always served from this class.
''' </summary>
Public Class ResourceManager

    ''' <summary>
    ''' The name is lowercased before matching, so every Case label must be written entirely in
    ''' lower case. A label containing an upper-case letter can never match and falls through to
    ''' Case Else. Japanese labels have no case and pass through ToLower unchanged.
    ''' </summary>
    Public Function CreateBitmapSource(ByVal strResourceName As String) As ImageSource
        ' Every Case assigns img or throws, so img always holds a value by the time Return is
        ' reached. For Case Else that value is whatever the shared library returns.
        Dim img As ImageSource

        ' The Try covers lowering the key, every conversion and the shared-library call, so a
        ' single Catch handles every failure in the method. The ApplicationException raised there
        ' is built from the message text alone and has no InnerException. The original exception
        ' type and stack trace therefore cannot be reached by the caller. Code that needs to tell
        ' a missing resource apart from a failed conversion cannot do so from the exception it
        ' receives.
        Try
            ' strOut is read only as the subject of the Select Case, and the unmodified
            ' strResourceName is kept for the Case Else call. The two variables must stay
            ' separate, because overwriting strResourceName with the lowercased value would change
            ' what the shared library receives. Nothing trims the name. For example, "pyramid "
            ' with a trailing space lowers to "pyramid ", matches no label here and is passed on
            ' to the shared library with the space still in it.
            Dim strOut As String
            ' ToLower uses the current culture, so the key that is matched depends on the
            ' machine's locale. For example, under a Turkish culture "I_16px" lowers to a dotless
            ' ı rather than "i_16px", misses its Case and goes to the shared library. A Nothing
            ' argument makes ToLower throw inside the Try, so the caller receives an
            ' ApplicationException rather than a NullReferenceException.
            strOut = strResourceName.ToLower

            ' Select Case stops at the first label that matches. If the same key is added to a
            ' second Case, the later one is never reached, and the first one silently decides
            ' which image is returned.
            Select Case strOut

                ' This form applies to System.Drawing.Bitmap resources. GetHbitmap produces a GDI
                ' bitmap handle that WPF reads to build the BitmapSource. IntPtr.Zero means no
                ' separate palette is supplied. Int32Rect.Empty takes the whole image, and
                ' FromEmptyOptions keeps its native pixel size, so the 16px, 32px and 64px keys
                ' differ only in which resource they read.
                Case "__16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.__16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' The three keys that start with a double underscore share that prefix and differ
                ' only in their size suffix. A request for a size that has no Case, such as
                ' "__48px", matches nothing here. It goes to the shared library rather than being
                ' produced from one of these three resources. Underscores and digits pass through
                ' ToLower unchanged, so "__32PX" from a caller lowers to "__32px" and lands on the
                ' next line.
                Case "__32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.__32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "__64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.__64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' Icon resources go through CreateBitmapSourceFromHIcon with the Icon's Handle
                ' instead of GetHbitmap. The conversion call has to match the resource's type. If
                ' a resource is replaced by a file of the other kind, its Case must switch between
                ' the HBitmap and HIcon forms.
                Case "_06_32px"
                    ' The key "_06_32px" begins with one underscore, so it is a different string
                    ' from the double-underscore keys above. A caller sending "__06_32px" would
                    ' not reach this Case and would go to Case Else. Only the Case label takes
                    ' part in lookup. The resource property named in the body fixes which image
                    ' comes back, but its own spelling is never compared with the caller's text.
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources._06_32px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' This key, like "_06_32px", is listed only at 32 pixels. A request for "_10_16px"
                ' has no Case here and is resolved by the shared library. The result therefore
                ' depends on whatever that library holds under the name, not on any resource in
                ' this assembly.
                Case "_10_32px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources._10_32px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' Worked example: a caller passes "A_16px", ToLower turns it into "a_16px", and
                ' Select Case stops at this label, which reads the A_16px resource. The resource
                ' property keeps its capital A because it is a member name, not a match key. Only
                ' the quoted label has to be written in lower case for the lookup to work.
                Case "a_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.A_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "a_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.A_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "a_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.A_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' Each single-letter family a, b, c, d, e, h, i, j and w has keys for 16, 32 and
                ' 64 pixels, and so does each of d0 to d5 and e0 to e5. Adding another size to any
                ' of them means adding a new Case whose body reads a resource of that size.
                ' Without such a Case, the new size name falls through to Case Else.
                Case "b_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.B_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "b_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.B_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "b_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.B_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' A Case with two labels lets one resource answer to both an English key and a
                ' Japanese label. The trailing 16 or 32 in the Japanese label selects the size,
                ' just as the _16px or _32px suffix does in the English key. ToLower does not fold
                ' full-width digits into half-width ones. The digits a caller sends must therefore
                ' be in the same form as those written here.
                Case "bessi_16px", "別紙明細16"
                    ' Worked example: "Bessi_16PX" lowers to "bessi_16px" and matches the first
                    ' label. "別紙明細16" passes through ToLower unchanged and matches the second
                    ' label. Both return an image built from the same Bessi_16px resource.
                    ' Renaming either label changes only the callers that use that spelling, and
                    ' the other spelling keeps working.
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Bessi_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' Every two-label Case in this method comes in a 16 and 32 pixel pair. No English
                ' _64px key and no Japanese label ending in 64 is listed for any of them. Both
                ' forms of a 64-pixel request for these names therefore reach Case Else and depend
                ' on the shared library.
                Case "bessi_32px", "別紙明細32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Bessi_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' The keys "bp" and "bs" are separate from "b" because Select Case compares whole
                ' strings. "bp_16px" never matches "b_16px", and "b_16px" never matches "bp_16px",
                ' whatever order the Cases appear in. Each prefix therefore needs its own Case for
                ' every size it supports.
                Case "bp_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.BP_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "bp_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.BP_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' "bs" has a 64-pixel key below, while "bp" stops at 32 pixels. A request for
                ' "bp_64px" is therefore not answered here and goes to the shared library. Adding
                ' it would mean a new Case that reads a 64-pixel resource.
                Case "bs_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.BS_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "bs_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.BS_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "bs_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.B_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "c_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.C_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "c_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.C_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "c_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.C_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' Worked example: "中科目16" matches this label. "科目16" is a different whole string
                ' and is matched only by the kamoku Case further down, even though the first label
                ' ends with the second. Because Select Case does not match on substrings, the
                ' order of these two Cases does not affect which one is chosen.
                Case "cyukamoku_16px", "中科目16"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Cyukamoku_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "cyukamoku_32px", "中科目32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Cyukamoku_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' d0 to d5 are keys distinct from "d", so "d_16px" and "d0_16px" read different
                ' resources. A digit outside 0 to 5, such as "d6_16px", has no Case in this method
                ' and is handed to the shared library.
                Case "d0_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D0_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d0_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D0_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d0_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D0_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d1_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D1_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d1_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D1_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d1_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D1_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d2_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D2_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d2_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D2_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d2_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D2_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d3_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D3_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d3_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D3_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d3_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D3_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d4_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D4_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d4_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D4_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d4_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D4_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d5_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D5_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d5_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D5_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "d5_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.D5_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' Both "daika_16px" and "代価表16" return an image from the Daika_16px resource. The
                ' English key comes from lowering the caller's text, while the Japanese label is
                ' matched as sent. A caller that mixes the two forms, such as "daika16", matches
                ' neither label.
                Case "daika_16px", "代価表16"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Daika_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "daika_32px", "代価表32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Daika_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e0_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E0_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e0_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E0_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e0_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E0_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e1_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E1_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e1_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E1_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e1_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E1_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e2_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E2_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e2_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E2_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e2_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E2_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e3_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E3_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e3_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E3_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e3_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E3_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e4_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E4_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e4_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E4_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e4_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E4_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e5_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E5_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e5_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E5_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "e5_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.E5_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "h_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.H_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "h_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.H_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "h_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.H_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' Labels containing "_master_" keep their inner underscores. A caller sending
                ' "HattyusyaMaster_16px" without the inner underscore lowers to
                ' "hattyusyamaster_16px". That string matches nothing here and is sent to the
                ' shared library, so callers must reproduce the underscores exactly as written in
                ' the label.
                Case "hattyusya_master_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Hattyusya_Master_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "hattyusya_master_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Hattyusya_Master_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' This name and "henkousekkeisyotuika" are listed only at 32 pixels. A request
                ' ending in _16px for either of them therefore has no Case here. It is resolved by
                ' the shared library, or fails there, and in the failure case the error surfaces
                ' as an ApplicationException from the Catch below.
                Case "henkousekkeisyosakujo_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.HenkouSekkeisyoSakujo_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "henkousekkeisyotuika_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.HenkouSekkeisyoTuika_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' Worked example: "HikakuKinou_32PX" lowers to "hikakukinou_32px" and matches the
                ' second of this pair. Mixed capitals in the middle of the name make no
                ' difference, because the whole string is lowered before matching. That is why
                ' each label is written as one run of lower-case letters.
                Case "hikakukinou_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.HikakuKinou_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "hikakukinou_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.HikakuKinou_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "himoku_16px", "費目16"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Himoku_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "himoku_32px", "費目32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Himoku_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "i_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.I_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "i_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.I_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "i_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.I_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "j_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.J_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "j_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.J_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "j_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.J_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "kaiutiwakesyo_16px", "下位内訳書16"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Kaiutiwakesyo_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "kaiutiwakesyo_32px", "下位内訳書32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Kaiutiwakesyo_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "kamoku_16px", "科目16"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Kamoku_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "kamoku_32px", "科目32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Kamoku_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "keisansettei_master_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Keisansettei_Master_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "keisansettei_master_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Keisansettei_Master_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' The off and on variants are separate keys with separate resources at each size.
                ' This method maps text to an image and nothing else. Choosing between
                ' "kihon_keihi_off_16px" and "kihon_keihi_on_16px" from some state is left to the
                ' caller, and no state kept here affects the choice.
                Case "kihon_keihi_off_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Kihon_Keihi_Off_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "kihon_keihi_off_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Kihon_Keihi_Off_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "kihon_keihi_on_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Kihon_Keihi_On_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "kihon_keihi_on_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Kihon_Keihi_On_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' "工事区分16" and "工事16" on the next pair are distinct whole strings. A caller
                ' sending "工事区分16" never lands on the kouji Case, and one sending "工事16" never
                ' lands here. The shorter label is not treated as a prefix of the longer one.
                Case "kojikubun_16px", "工事区分16"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Kojikubun_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "kojikubun_32px", "工事区分32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Kojikubun_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "kouji_16px", "工事16"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Kouji_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "kouji_32px", "工事32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Kouji_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "kousyu_16px", "工種16"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Kousyu_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "kousyu_32px", "工種32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Kousyu_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' The label reads "maisaihyo" while the resource read is Meisaihyo_16px. Matching
                ' uses only the label, so a caller must send "maisaihyo_16px" or "明細表16" to get
                ' this image. "meisaihyo_16px" matches nothing in this method and is passed to the
                ' shared library.
                Case "maisaihyo_16px", "明細表16"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Meisaihyo_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "maisaihyo_32px", "明細表32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Meisaihyo_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "property_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Property_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "property_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Property_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "saibetsu_16px", "細別16"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Saibetsu_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "saibetsu_32px", "細別32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Saibetsu_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "saimoku_16px", "細目16"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Saimoku_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "saimoku_32px", "細目32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Saimoku_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "sekisanyoso_16px", "積算要素16"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Sekisanyoso_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "sekisanyoso_32px", "積算要素32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Sekisanyoso_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' The upper-case SP in the resource name plays no part in lookup. A caller passing
                ' "SP_Settei_16px" lowers to "sp_settei_16px" and lands here, and so does one
                ' passing "sp_settei_16px". Only the spelling and the underscores of the label
                ' matter.
                Case "sp_settei_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.SP_Settei_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "sp_settei_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.SP_Settei_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "syubetsu_16px", "種別16"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Syubetsu_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "syubetsu_32px", "種別32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Syubetsu_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "syumoku_16px", "種目16"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Syumoku_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "syumoku_32px", "種目32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Syumoku_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' The five type families j, k, n, s and u each have 16 and 32 pixel keys only.
                ' "type_j_64px" therefore reaches Case Else. A new letter such as "type_x_16px"
                ' also reaches Case Else until a Case for it is added here.
                Case "type_j_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Type_J_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "type_j_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Type_J_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "type_k_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Type_K_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "type_k_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Type_K_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "type_n_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Type_N_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "type_n_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Type_N_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "type_s_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Type_S_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "type_s_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Type_S_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "type_u_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Type_U_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "type_u_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Type_U_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "utiwakesyo_16px", "内訳書16"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Utiwakesyo_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "utiwakesyo_32px", "内訳書32"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Utiwakesyo_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' "user_o" and "user_z" each come in 16 and 32 pixel sizes. Letters other than o
                ' and z after "user_" are not listed and go to the shared library.
                Case "user_o_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.User_O_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "user_o_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.User_O_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "user_z_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.User_Z_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "user_z_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.User_Z_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' "w" is the last family that offers a 64-pixel key. After this point, no Case in
                ' the method lists a _64px label, so every 64-pixel request for the names that
                ' follow reaches Case Else.
                Case "w_16px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.W_16px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "w_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.W_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "w_64px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.W_64px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' This key exists only at 32 pixels and reads a Bitmap resource with the HBitmap
                ' form. It is the last Case in the method that uses that form.
                Case "pdf_yomikomi_32px"
                    img = Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Pdf_Yomikomi_32px.GetHbitmap(), IntPtr.Zero, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' From this Case to the end of the Select Case, every listed key reads an Icon
                ' resource through its Handle. If one of these resources is swapped for a bitmap,
                ' that Case must change to the HBitmap form, as the note above "_06_32px"
                ' explains.
                Case "dobokumaster_32px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources.DobokuMaster_32px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' "kentikumaster" is listed only at 32 pixels. "kentikumaster_16px" has no Case
                ' here and is passed to the shared library.
                Case "kentikumaster_32px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources.KentikuMaster_32px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' The Turkish-culture effect described at ToLower also reaches any caller-supplied
                ' name with an upper-case I. For example, "DobokuMasterGyoumuItaku_32px" from a
                ' caller lowers differently under such a culture, misses this label and goes to
                ' Case Else. Callers that pass the lower-case key avoid this.
                Case "dobokumastergyoumuitaku_32px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources.DobokuMasterGyoumuItaku_32px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' The names "dobokumaster10" and "dobokumaster11" have both 16 and 32 pixel keys,
                ' while plain "dobokumaster" is listed only at 32 pixels. "dobokumaster_16px"
                ' therefore goes to the shared library.
                Case "dobokumaster10_16px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources.DobokuMaster10_16px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "dobokumaster10_32px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources.DobokuMaster10_32px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "dobokumaster11_16px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources.DobokuMaster10_16px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "dobokumaster11_32px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources.DobokuMaster11_32px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' The families "pyramid", "pyramid2", "pyramid3" and "pyramidneo" each list 16 and
                ' 32 pixel keys. A further number such as "pyramid4_16px" has no Case here and is
                ' passed on unchanged to the shared library.
                Case "pyramid_16px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources.Pyramid_16px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "pyramid_32px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources.Pyramid_32px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "pyramid2_16px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources.Pyramid2_16px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "pyramid2_32px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources.Pyramid2_32px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "pyramid3_16px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources.Pyramid3_16px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "pyramid3_32px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources.Pyramid3_32px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' "pyramidneo_16px" and the bare "pyramidneo" key below are different strings that
                ' read different icon resources. Dropping the size suffix from a request changes
                ' which image is returned, rather than failing.
                Case "pyramidneo_16px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources.PyramidNEO_16px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                Case "pyramidneo_32px"
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources.PyramidNEO_32px.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' The keys without a size suffix read their own icon resources, separate from the
                ' _16px and _32px keys of the same name. Because the icon is converted at its
                ' native size, the image that results depends on that resource alone.
                Case "pyramidneo"
                    ' The resource named _1009 is read only by this key. Nothing else in the
                    ' method refers to it, so a change to that resource affects "pyramidneo"
                    ' requests alone.
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources._1009.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' This key is matched only when the whole name is exactly "pyramid" in any case. A
                ' name such as "pyramid_16px" is caught by its own Case above, and a prefix never
                ' matches because Select Case compares whole strings.
                Case "pyramid"
                    ' The resource named _1003 is read only by this key. Worked example: "PYRAMID"
                    ' lowers to "pyramid" and returns this icon, while "Pyramid " with a trailing
                    ' space does not match and is forwarded to the shared library with the space
                    ' intact.
                    img = Imaging.CreateBitmapSourceFromHIcon(My.Resources._1003.Handle, Int32Rect.Empty, BitmapSizeOptions.FromEmptyOptions())

                ' Case Else is the only route to the shared icon library. Adding a Case for a name
                ' the library already serves changes which image callers get for that name.
                Case Else
                    'SkClassにも参照
                    Dim oRsc As New ZalneMex.ResourceManager
                    ' The shared library receives the caller's original string, not the lowercased
                    ' copy, so any case folding there is its own. An empty string matches no label
                    ' here and is passed on unchanged.
                    img = oRsc.CreateBitmapSource(strResourceName)
            End Select

        Catch ex As Exception
            ' Every failure surfaces as an ApplicationException carrying only the original
            ' message. This includes a throw from ToLower, from a conversion call or from the
            ' shared library. Callers catching a narrower exception type will not see it.
            Throw New ApplicationException(ex.Message)

        End Try

        ' A new BitmapSource is built on every call and nothing is cached. Repeated requests for
        ' the same key each pay for a fresh conversion and return distinct objects.
        Return img

    End Function

End Class
