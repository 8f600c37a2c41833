' Reads a start and end date for the calling form's tool and user from table t_0032, returning
' True with both dates set or False with an error text in strException. Both dates start as the
' first of the current month, and a default is overwritten only when a row exists and its column
' is not null. The loop runs one query for the start date and one for the end date, and each
' recordset is closed before the next query.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module F100B

   '#Region "4.5 F000B"

   '#Region "4.5.19 F100B"

   '#Region "OutKou"

   Public Function F100OutKouGet( _
   ByRef frm As Object, _
   ByRef datSta As Date, _
   ByRef datEnd As Date, _
   ByRef strException As String _
   ) As Boolean

      '#Region "Normal"

      '#Region "Declarations"

      Dim rstData As New ADODB_Processing.Recordset
      Dim blnSuccess As Boolean
      Dim intY As Integer
      Dim intM As Integer
      Dim intMsk As Byte
      Dim strMon As String
      Dim intSqlSta As Integer
      Dim strSql As String
      Dim strMsg As String
      Dim lngTin As Integer
      Dim lngInt As Integer
      Dim rst(0) As ADODB.Recordset
      Dim intStage As Integer
      Dim errException As Exception


      '#End Region

      '#Region "Processing"

      lngTin = frm.intTool
      lngInt = frm.lngUID
      ' These defaults remain when a query finds no row or a null value.
      datSta = DateSerial( _
         Year(Today), _
         Month(Today), _
         1 _
      )
      datEnd = DateSerial( _
         Year(Today), _
         Month(Today), _
         1 _
      )

      '#Region "AmtAddInd"

      intMsk = 0
      intM = 32
      intY = 2010

      ' The value 2 selects the start-date row and 3 the end-date row; the same value filters
      ' int001 and chooses the target in the Select Case.
      For intSqlSta = 2 To 3

         strSql = _
            SQL_SELECT_FROM("t_" & VB6.Format(intM, "0000")) & _
            " WHERE tin000 = " & lngTin + 20 & _
            " AND int000 = " & lngInt & _
            " AND tin001 = " & intMsk & _
            " AND int001 = " & intSqlSta

         blnSuccess = rstData.Open(My.Settings.ADODB_ConnectionClass, rst(0), strSql, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly, -1)

         If blnSuccess Then

            Try

               If Not rst(0).BOF And _
               Not rst(0).EOF Then

                  ' Builds the column name from intY: 2010 \ 1000 + 1 = 3 picks "dat", and 2010
                  ' Mod 1000 formats as "010", giving "dat010".
                  strMon = Choose(intY \ 1000 + 1, "tin", "mon", "dat", "sin", "int", "ima", "vch", "tex", "rea") & VB6.Format(intY Mod 1000, "000")

                  If Not IsDBNull(rst(0).Fields(strMon).Value) Then

                     Select Case intSqlSta
                        Case 2 'Start Date

                           datSta = rst(0).Fields(strMon).Value
                           ' Drops any time of day stored in the column.
                           datSta = datSta.Date

                        Case 3 'End Date

                           datEnd = rst(0).Fields(strMon).Value
                           datEnd = datEnd.Date

                     End Select

                  End If

               End If

            Catch errException
               intStage = 1
               strMsg = errException.Message
               Log(intStage, strMsg, EventLogEntryType.Error)
               strException = errException.Message
               ' Finally still closes the recordset; if this fails on pass 3, datSta keeps the
               ' value read on pass 2.
               Return False

            Finally
               rstData.Close(rst(0))

            End Try

         Else

            ' The open failed, and rstData.Exception holds the reason.
            intStage = 2
            strMsg = rstData.Exception
            Log(intStage, strMsg, EventLogEntryType.Warning)
            strException = rstData.Exception
            Return False

         End If

      Next

      '#End Region

      '#End Region 'Processing

      Return True

      '#End Region 'Normal

   End Function

   '#End Region 'OutKou

   '#End Region 'F100B

   '#End Region 'F000B

End Module
