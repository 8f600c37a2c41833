' Registers, looks up and removes numbered DataSet_Sekkeisyo entries in the process-wide
' Application.Current.Properties dictionary. Each entry N is a group of keys that all end in the
' decimal text of N. Add_DataSet_Sekkeisyo first asks Get_DataSet_Sekkeisyo_No whether a
' connection string is already registered. Only if it is not does it take the lowest free number
' from New_DataSet_Sekkeisyo_No and store the connection, the dataset and twenty empty lookup
' dictionaries under that number. Remove_DataSet_Sekkeisyo deletes the same group, and the
' numbered constructor reads a registered connection and dataset back into the public fields. The
' numbered constructor and all four functions catch exceptions and log the message, and the
' functions then return False rather than throw.
Imports System.Windows
Imports DalvoNor.Model
Public Class ViewModel_Sekkeisyo
    Inherits FenleTra.ViewModel.ViewModel_Base
    ''' <summary>
    ''' TryCast yields Nothing when the "variable" entry is absent or holds another type; this
    ''' initializer runs for both constructors.
    ''' </summary>
    Private _Global_Variable As Global_Variable = TryCast(Application.Current.Properties("variable"), Global_Variable)
    ''' <summary>
    ''' These three public fields are filled only by the numbered constructor, and the parameterless
    ''' one leaves them at 0 and Nothing. The functions below neither read nor update them, so
    ''' reading them for a newly added number takes a new instance built with that number.
    ''' </summary>
    Public _intDataSet_Sekkeisyo_No As Integer
    Public _strDataSet_Connection_Sekkeisyo As String
    Public _dsSekkeisyo As DataSet_Sekkeisyo

    ''' <summary>
    ''' Leaves the fields at their defaults; the registration functions take every value they need
    ''' as parameters, so they work on an instance built this way.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(intDataSet_Sekkeisyo_No As Integer)
        Try
            _intDataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No
            ' Both keys get the number appended, e.g. 3 gives "dataset_connection_sekkeisyo3" and
            ' "dataset_sekkeisyo3". TryCast leaves a field Nothing when that number is not
            ' registered, rather than throwing.
            _strDataSet_Connection_Sekkeisyo = TryCast(Application.Current.Properties("dataset_connection_sekkeisyo" & _intDataSet_Sekkeisyo_No.ToString), String)
            _dsSekkeisyo = TryCast(Application.Current.Properties("dataset_sekkeisyo" & _intDataSet_Sekkeisyo_No.ToString), DataSet_Sekkeisyo)
        Catch ex As Exception
            ' Every Catch in this class follows the same pattern: the message goes to the event
            ' log, the file log and the message log, all at Warning level with id 1.
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
        End Try
    End Sub
    ''' <summary>
    ''' Reverse lookup that scans the Properties keys for the number whose stored connection string
    ''' equals the argument. On success it sets the ByRef number and returns True; otherwise the
    ''' number is left untouched and the result is False.
    ''' </summary>
    Public Function Get_DataSet_Sekkeisyo_No(ByVal strDataSet_Connection_Sekkeisyo As String, ByRef intDataSet_Sekkeisyo_No As Integer) As Boolean
        Try
            Dim Keys = Application.Current.Properties.Keys
            For Each Key In Keys
                Dim strKey As String = Key
                ' Only numbered dataset keys qualify. Bare "dataset_sekkeisyo" is excluded because
                ' it has no suffix, while "dataset_sekkeisyo12" passes with suffix "12".
                If strKey <> "dataset_sekkeisyo" AndAlso strKey.StartsWith("dataset_sekkeisyo") Then
                    ' The suffix is reused to build the paired connection key, so
                    ' "dataset_sekkeisyo12" is checked against "dataset_connection_sekkeisyo12";
                    ' TryCast gives Nothing if that key is missing.
                    Dim strConnection As String = TryCast(Application.Current.Properties("dataset_connection_sekkeisyo" & strKey.Substring("dataset_sekkeisyo".Length)), String)
                    If strConnection = strDataSet_Connection_Sekkeisyo Then
                        ' Integer.Parse throws on a non-numeric suffix, and the Catch then returns
                        ' False even if a later key would have matched. If two numbers share one
                        ' connection, the first one in the enumeration order of Properties is
                        ' returned.
                        intDataSet_Sekkeisyo_No = Integer.Parse((strKey.Substring("dataset_sekkeisyo".Length)))
                        Return True
                    End If
                End If
            Next
            Return False
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Picks the lowest positive number that has no "dataset_sekkeisyo"+N key. With 1 and 3 taken
    ''' it probes 1, then 2, and returns 2, so freed numbers are reused. Only the dataset key is
    ''' probed, not the connection or dictionary keys.
    ''' </summary>
    Public Function New_DataSet_Sekkeisyo_No(ByRef intDataSet_Sekkeisyo_No As Integer) As Boolean
        Try
            intDataSet_Sekkeisyo_No = 1
            While Application.Current.Properties.Contains("dataset_sekkeisyo" & intDataSet_Sekkeisyo_No.ToString)
                intDataSet_Sekkeisyo_No = intDataSet_Sekkeisyo_No + 1
            End While
            ' Every normal exit returns True, so False comes only through the Catch.
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Registers a connection and its dataset once. If Get_DataSet_Sekkeisyo_No finds the
    ''' connection, the ByRef number is set to that existing slot and True is returned without
    ''' storing the passed dataset. Otherwise the lowest free number is taken and filled. Either way
    ''' the caller reads the slot number from the ByRef parameter; the ByRef dataset parameter is
    ''' never reassigned here.
    ''' </summary>
    Public Function Add_DataSet_Sekkeisyo(ByVal strDataSet_Connection_Sekkeisyo As String,
                                          ByRef DataSet_Sekkeisyo As DataSet_Sekkeisyo,
                                          ByRef intDataSet_Sekkeisyo_No As Integer) As Boolean
        Try
            If Get_DataSet_Sekkeisyo_No(strDataSet_Connection_Sekkeisyo, intDataSet_Sekkeisyo_No) = False Then
                If New_DataSet_Sekkeisyo_No(intDataSet_Sekkeisyo_No) = True Then
                    ' Properties.Add throws on a duplicate key, so any key already present under
                    ' this number aborts the add. Entries added before the failing line stay in
                    ' Properties, and the function returns False through the Catch.
                    Application.Current.Properties.Add("dataset_connection_sekkeisyo" & intDataSet_Sekkeisyo_No.ToString, strDataSet_Connection_Sekkeisyo)
                    Application.Current.Properties.Add("dataset_sekkeisyo" & intDataSet_Sekkeisyo_No.ToString, DataSet_Sekkeisyo)

                    ' Twenty empty dictionaries with String keys are created per slot: sixteen map
                    ' to Integer, three to Object and one to String.
                    Dim dic_sekkeisyo_index_t031_l001 As New Dictionary(Of String, Integer)
                    Dim dic_sekkeisyo_index_t000_l001_l002 As New Dictionary(Of String, Integer)
                    Dim dic_sekkeisyo_l004_t000_l001_l002 As New Dictionary(Of String, Integer)
                    Dim dic_sekkeisyo_l005_t000_l001_l002 As New Dictionary(Of String, Integer)
                    Dim dic_sekkeisyo_l002_t000_l001_l005 As New Dictionary(Of String, Object)
                    Dim dic_sekkeisyo_l002_t000_l001_l004_l003 As New Dictionary(Of String, Object)
                    Dim dic_sekkeisyo_index_t000_l001_lebel As New Dictionary(Of String, Object)
                    Dim dic_sekkeisyo_index_t010_a000 As New Dictionary(Of String, Integer)
                    Dim dic_sekkeisyo_index_t014_a000 As New Dictionary(Of String, Integer)
                    Dim dic_sekkeisyo_index_t020_a000 As New Dictionary(Of String, Integer)
                    Dim dic_sekkeisyo_index_t024_a000 As New Dictionary(Of String, Integer)
                    Dim dic_sekkeisyo_index_t040_l001_l002 As New Dictionary(Of String, Integer)
                    Dim dic_sekkeisyo_property_t040_l001_l002 As New Dictionary(Of String, String)
                    Dim dic_sekkeisyo_index_t041_l001_l002_i000_l004 As New Dictionary(Of String, Integer)
                    Dim dic_sekkeisyo_index_t042_l001_l002_i000_a001 As New Dictionary(Of String, Integer)
                    Dim dic_sekkeisyo_index_t042_l001_l002_i000_l010_l003_l011 As New Dictionary(Of String, Integer)
                    Dim dic_sekkeisyo_kisotanka_yuusenjun_dataset As New Dictionary(Of String, Integer)
                    Dim dic_sekkeisyo_kisotanka_yuusenjun_tankaname As New Dictionary(Of String, Integer)
                    Dim dic_sekkeisyo_sonryoutanka_yuusenjun_dataset As New Dictionary(Of String, Integer)
                    Dim dic_sekkeisyo_sonryoutanka_yuusenjun_tankaname As New Dictionary(Of String, Integer)

                    ' Each dictionary is stored under its own name plus the slot number, e.g.
                    ' "dic_sekkeisyo_index_t031_l001" with 3 becomes
                    ' "dic_sekkeisyo_index_t031_l0013", so readers must build keys the same way.
                    Application.Current.Properties.Add("dic_sekkeisyo_index_t031_l001" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_index_t031_l001)
                    Application.Current.Properties.Add("dic_sekkeisyo_index_t000_l001_l002" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_index_t000_l001_l002)
                    Application.Current.Properties.Add("dic_sekkeisyo_l004_t000_l001_l002" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_l004_t000_l001_l002)
                    Application.Current.Properties.Add("dic_sekkeisyo_l005_t000_l001_l002" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_l005_t000_l001_l002)
                    Application.Current.Properties.Add("dic_sekkeisyo_l002_t000_l001_l005" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_l002_t000_l001_l005)
                    Application.Current.Properties.Add("dic_sekkeisyo_l002_t000_l001_l004_l003" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_l002_t000_l001_l004_l003)
                    Application.Current.Properties.Add("dic_sekkeisyo_index_t000_l001_lebel" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_index_t000_l001_lebel)
                    Application.Current.Properties.Add("dic_sekkeisyo_index_t010_a000" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_index_t010_a000)
                    Application.Current.Properties.Add("dic_sekkeisyo_index_t014_a000" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_index_t014_a000)
                    Application.Current.Properties.Add("dic_sekkeisyo_index_t020_a000" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_index_t020_a000)
                    Application.Current.Properties.Add("dic_sekkeisyo_index_t024_a000" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_index_t024_a000)
                    Application.Current.Properties.Add("dic_sekkeisyo_index_t040_l001_l002" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_index_t040_l001_l002)
                    Application.Current.Properties.Add("dic_sekkeisyo_property_t040_l001_l002" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_property_t040_l001_l002)
                    Application.Current.Properties.Add("dic_sekkeisyo_index_t041_l001_l002_i000_l004" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_index_t041_l001_l002_i000_l004)
                    Application.Current.Properties.Add("dic_sekkeisyo_index_t042_l001_l002_i000_a001" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_index_t042_l001_l002_i000_a001)
                    Application.Current.Properties.Add("dic_sekkeisyo_index_t042_l001_l002_i000_l010_l003_l011" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_index_t042_l001_l002_i000_l010_l003_l011)
                    Application.Current.Properties.Add("dic_sekkeisyo_kisotanka_yuusenjun_dataset" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_kisotanka_yuusenjun_dataset)
                    Application.Current.Properties.Add("dic_sekkeisyo_kisotanka_yuusenjun_tankaname" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_kisotanka_yuusenjun_tankaname)
                    Application.Current.Properties.Add("dic_sekkeisyo_sonryoutanka_yuusenjun_dataset" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_sonryoutanka_yuusenjun_dataset)
                    Application.Current.Properties.Add("dic_sekkeisyo_sonryoutanka_yuusenjun_tankaname" & intDataSet_Sekkeisyo_No.ToString, dic_sekkeisyo_sonryoutanka_yuusenjun_tankaname)
                Else
                    ' This is thrown inside the same Try, so the Catch below logs it and the
                    ' function returns False.
                    Throw New ApplicationException("新規に設計書データセット番号を取得できませんでした。")
                End If
            End If
            ' Reached both when the connection was already registered and when a new slot was just
            ' filled.
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes all twenty-two keys of one slot (the connection, the dataset and the twenty
    ''' dictionaries), after which New_DataSet_Sekkeisyo_No can hand the number out again. Removing
    ''' an absent key leaves a non-generic IDictionary unchanged, so removing an unregistered number
    ''' still returns True.
    ''' </summary>
    Public Function Remove_DataSet_Sekkeisyo(ByVal intDataSet_Sekkeisyo_No As Integer) As Boolean
        Try
            Application.Current.Properties.Remove("dataset_connection_sekkeisyo" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dataset_sekkeisyo" & intDataSet_Sekkeisyo_No.ToString)

            ' This list must stay in step with the one in Add_DataSet_Sekkeisyo. A dictionary key
            ' left behind would make a later add that reuses this number fail on Properties.Add
            ' with a duplicate key.
            Application.Current.Properties.Remove("dic_sekkeisyo_index_t031_l001" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_index_t000_l001_l002" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_l004_t000_l001_l002" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_l005_t000_l001_l002" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_l002_t000_l001_l005" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_l002_t000_l001_l004_l003" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_index_t000_l001_lebel" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_index_t010_a000" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_index_t014_a000" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_index_t020_a000" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_index_t024_a000" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_index_t040_l001_l002" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_property_t040_l001_l002" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_index_t041_l001_l002_i000_l004" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_index_t042_l001_l002_i000_a001" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_index_t042_l001_l002_i000_l010_l003_l011" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_kisotanka_yuusenjun_dataset" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_kisotanka_yuusenjun_tankaname" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_sonryoutanka_yuusenjun_dataset" & intDataSet_Sekkeisyo_No.ToString)
            Application.Current.Properties.Remove("dic_sekkeisyo_sonryoutanka_yuusenjun_tankaname" & intDataSet_Sekkeisyo_No.ToString)
            Return True
        Catch ex As Exception
            _myEventlog.WriteEntry(ex.Message, EventLogEntryType.Warning, 1)
            _myFilelog.Append(ex.Message, EventLogEntryType.Warning, 1)
            _myMessagelog.Show(ex.Message, EventLogEntryType.Warning, 1)
            Return False
        End Try
    End Function

End Class
