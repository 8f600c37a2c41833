''' <summary>
''' Maps icon names to images stored in My.Resources. A new icon needs two things: a resource entry,
''' and a lowercase Case label whose name matches that resource.
''' </summary>
Public Class ResourceManager
    ''' <summary>
    ''' Returns a new WPF ImageSource for a toolbar icon, chosen by name with case ignored. Nothing
    ''' is cached, so every call converts the resource again, even for a name requested before. Each
    ''' name maps to exactly one resource, and the first matching label returns at once.
    ''' </summary>
    Public Function CreateBitmapSource(ByVal strResourceName As String) As System.Windows.Media.ImageSource

        ' The Try covers the lowercasing, the lookup, and the conversion together. A failure in
        ' any of them is reported the same way.
        Try
            ' Input is lowercased before matching, so "Printer_32PX" and "printer_32px" return the
            ' same icon. Every Case label must therefore be written in lowercase. A label
            ' containing any capital letter can never match. A Nothing name fails here with a
            ' NullReferenceException, which the Catch below turns into an ApplicationException.
            Select Case strResourceName.ToLower()
                ' Each label is the resource's property name in lowercase with its size suffix
                ' kept, for example Attention_32px becomes "attention_32px". Only the 32px size
                ' exists for this name.
                Case "attention_32px"
                    ' IntPtr.Zero means no palette is used. Int32Rect.Empty takes the whole bitmap
                    ' rather than a region of it. FromEmptyOptions keeps the source's own pixel
                    ' size, so a 32px resource yields a 32-by-32 image.
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Attention_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' This name, like "foward" below, comes only in 16px and 32px. Asking for 64px
                ' falls through to the error.
                Case "back_16px"
                    ' The branch reads the Back_16px property of My.Resources and calls GetHbitmap
                    ' on that bitmap to get a GDI handle. It passes the handle to
                    ' CreateBitmapSourceFromHBitmap, which builds the WPF image that is returned.
                    ' All 75 branches repeat this same call chain and differ only in the resource
                    ' property they name. So any change to how icons are converted must be made in
                    ' every branch alike.
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Back_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' Trace: "Back_32px" and "BACK_32PX" both become "back_32px" after lowercasing,
                ' land here, and return the image built from My.Resources.Back_32px. The size is
                ' simply part of the name. No code parses it out or falls back to a nearby size
                ' when one is missing.
                Case "back_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Back_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' Each resource is named directly as a property rather than looked up by a string.
                ' A branch that names a property My.Resources lacks therefore stops the build
                ' instead of failing at run time. The reverse slip, a resource added with no
                ' label, compiles fine and only shows up at run time as the Case Else error.
                Case "clear_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Clear_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' Labels are compared as whole strings, with no trimming and no prefix matching. "
                ' clear_32px" with a leading space, or "clear_32" without the "px", reaches the
                ' error branch rather than this one.
                Case "clear_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Clear_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' Unlike back, the clear name has all three sizes: 16, 32 and 64 pixels. A request
                ' for "Clear_64px" returns the image from My.Resources.Clear_64px.
                Case "clear_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Clear_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' "close_16px" and "close_folder_16px" begin the same way but are separate labels.
                ' Because matching is by full equality, neither can ever pick up the other's
                ' image.
                Case "close_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Close_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "close_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Close_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "close_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Close_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The label keeps the underscore between the two words, mirroring the property
                ' Close_Folder_16px. A caller writing "closefolder_16px" therefore gets the
                ' unknown-name error, not this icon.
                Case "close_folder_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Close_Folder_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "close_folder_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Close_Folder_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "close_folder_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Close_Folder_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The excel name has the usual 16, 32 and 64 pixel set. Its three labels sit
                ' together, but grouping is only for reading. No label depends on its neighbours.
                Case "excel_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Excel_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "excel_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Excel_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "excel_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Excel_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' "folder_16px" belongs to its own name, separate from "close_folder_16px" above
                ' and "open_folder_16px" below. Each of the three returns a different resource.
                Case "folder_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Folder_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "folder_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Folder_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' Select Case tries the labels in order and runs the first that equals the
                ' lowercased input. Every label here is distinct, so their order never changes
                ' which image comes back. A new label can go anywhere in the list.
                Case "folder_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Folder_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The label is matched exactly as spelled here. A caller using any other spelling
                ' reaches the error branch.
                Case "foward_16px"
                    ' Trace: "Foward_16px" is lowercased to "foward_16px", matches here, and
                    ' returns My.Resources.Foward_16px. The label and the property use the same
                    ' spelling, so the case-insensitive match works only for callers who spell it
                    ' that way.
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Foward_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' This is the larger of the two foward sizes. As with back, "foward_64px" has no
                ' label and ends in the error branch.
                Case "foward_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Foward_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' "gakusyu_clear_16px" and "clear_16px" are unrelated labels despite the shared
                ' word. A request for one never yields the other's bitmap.
                Case "gakusyu_clear_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Gakusyu_Clear_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "gakusyu_clear_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Gakusyu_Clear_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "gakusyu_clear_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Gakusyu_Clear_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The help name has all three sizes. "Help_16PX", "help_16px" and "HELP_16PX" all
                ' arrive at this branch, because only the lowercased form is compared.
                Case "help_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Help_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "help_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Help_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "help_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Help_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The hensyu icons follow the same pattern. The lowercase label matches the
                ' property Hensyu_16px with only its first letter capitalised.
                Case "hensyu_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Hensyu_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "hensyu_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Hensyu_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "hensyu_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Hensyu_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The hozon name offers 16, 32 and 64 pixel forms, each mapped to the resource of
                ' the same name and size.
                Case "hozon_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Hozon_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "hozon_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Hozon_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "hozon_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Hozon_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' Only a 32px form exists for this name. "keisansettei" and "password" below are
                ' also limited to 32px.
                Case "hyojisettei_32px"
                    ' Trace of a miss: "Hyojisettei_64px" becomes "hyojisettei_64px", matches no
                    ' label, and raises the Case Else exception. Its message starts with
                    ' "Hyojisettei_64px" exactly as the caller typed it.
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Hyojisettei_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The jikkou name has the full three-size set, unlike the one-size names on either
                ' side of it.
                Case "jikkou_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Jikkou_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "jikkou_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Jikkou_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "jikkou_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Jikkou_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' Only "keisansettei_32px" is recognised for this name. Any other size reaches
                ' Case Else, then the Catch below, and leaves as an ApplicationException.
                Case "keisansettei_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Keisansettei_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The memo icons come in 16, 32 and 64 pixel forms. Each call converts the chosen
                ' bitmap afresh, so two memo requests return two separate ImageSource objects.
                Case "memo_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Memo_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "memo_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Memo_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "memo_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Memo_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The modosu branch works like the rest. The lowercased name selects the property,
                ' and the returned ImageSource has that bitmap's own pixel dimensions.
                Case "modosu_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Modosu_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "modosu_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Modosu_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "modosu_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Modosu_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The open_folder label is matched whole, so it cannot be confused with
                ' "folder_16px" even though one name ends with the other.
                Case "open_folder_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Open_Folder_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "open_folder_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Open_Folder_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "open_folder_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Open_Folder_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' This is the only password label. Like hyojisettei and keisansettei, its name has
                ' no 16px or 64px branch.
                Case "password_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Password_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The pdf name has the usual three sizes and maps each one to the property of
                ' matching size.
                Case "pdf_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Pdf_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "pdf_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Pdf_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "pdf_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Pdf_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The preview branches follow the same three-size pattern as pdf and printer
                ' around them.
                Case "preview_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Preview_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "preview_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Preview_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "preview_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Preview_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' Trace: "PRINTER_16PX" is lowercased to "printer_16px" and matches this label,
                ' returning the image from My.Resources.Printer_16px.
                Case "printer_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Printer_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "printer_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Printer_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' Printer_64px is the largest printer icon. No size above 64 pixels appears in any
                ' label.
                Case "printer_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Printer_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' These two names differ only in the trailing "_1" or "_2" after the size. Callers
                ' must include that suffix, because "ribbon_saisyoka_16px" alone is not
                ' recognised.
                Case "ribbon_saisyoka_16px_1"
                    ' Trace: "Ribbon_Saisyoka_16px_1" becomes "ribbon_saisyoka_16px_1" and returns
                    ' My.Resources.Ribbon_Saisyoka_16px_1. This name has no 32px or 64px form.
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Ribbon_Saisyoka_16px_1.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "ribbon_saisyoka_16px_2"
                    ' The "_2" variant maps to its own resource. Swapping the suffix picks a
                    ' different bitmap, while the size stays at 16 pixels.
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Ribbon_Saisyoka_16px_2.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The search name has all three sizes, each with its own lowercase label.
                Case "search_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Search_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "search_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Search_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "search_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Search_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' "settei_16px" and "settei_haguruma_16px" share a prefix but are separate labels.
                ' This branch only answers an exact "settei_16px" once lowercasing is applied.
                Case "settei_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Settei_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "settei_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Settei_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "settei_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Settei_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The settei_haguruma icons form a three-size set of their own, independent of the
                ' plain settei set above.
                Case "settei_haguruma_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Settei_Haguruma_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "settei_haguruma_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Settei_Haguruma_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "settei_haguruma_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Settei_Haguruma_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The stop name provides 16, 32 and 64 pixel images, each returned straight from
                ' its resource.
                Case "stop_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Stop_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "stop_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Stop_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "stop_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Stop_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' The tukekae branches repeat the shared conversion for the three sizes of this
                ' name.
                Case "tukekae_16px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Tukekae_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "tukekae_32px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Tukekae_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "tukekae_64px"
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Tukekae_64px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' This name has 16px and 32px forms only.
                Case "yomikomi_16px"
                    ' Trace: "Yomikomi_16PX" lowercases to "yomikomi_16px" and returns
                    ' My.Resources.Yomikomi_16px. "yomikomi_64px" has no label.
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Yomikomi_16px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                Case "yomikomi_32px"
                    ' This is the last label. Anything still unmatched after it falls to Case
                    ' Else, however close its spelling is to an existing name.
                    Return System.Windows.Interop.Imaging.CreateBitmapSourceFromHBitmap(My.Resources.Yomikomi_32px.GetHbitmap(), IntPtr.Zero, Windows.Int32Rect.Empty, System.Windows.Media.Imaging.BitmapSizeOptions.FromEmptyOptions())
                ' Any name with no label above ends up here, including a real icon asked for at a
                ' size it does not have, such as "hyojisettei_16px". The message is the name
                ' exactly as the caller passed it, in its original case, followed by a fixed
                ' suffix.
                Case Else
                    ' The throw sits inside the Try. The Catch below therefore receives this
                    ' ApplicationException and builds a second one with the same message and no
                    ' InnerException. So a caller sees one exception type for both an unknown name
                    ' and a conversion failure, and can tell them apart only by the text.
                    Throw New ApplicationException(strResourceName & "はありません。")
            End Select
        Catch ex As Exception
            ' Every failure leaves this method as an ApplicationException that carries only the
            ' message of what was caught. This includes a missing resource, a failed conversion,
            ' or the unknown-name exception thrown just above, which is itself caught here and
            ' rethrown. Callers therefore never see the original exception type or its stack
            ' trace, only its text.
            Throw New ApplicationException(ex.Message)
        End Try

    End Function
End Class
