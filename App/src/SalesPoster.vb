' Posts a sale as stock documents inside one database transaction, writing through SqlClient or
' OLE DB as DataAccess.IsDirty selects. Both public methods first load the sale's head row, its
' lines (dtB), product rows (dtP), the dtE rows matched to those products, the user's uid, whid
' and branid, the tables dtSM and dt, and the starting numbers for the two document series. Most
' gaps show a timed alert and return before any transaction is opened. SettleSaleBatch then
' writes, for every line, a whid document carrying that line and a branid document carrying the
' line's dtE rows, while SettleSaleBatchFromRows writes a single such pair for the whole batch.
' Each writing pass pairs the new ids with saleId, commits once, shows its messages and, when a
' setting equals 1, passes the posted ids to one of two sync calls. The Shared sqlText holds each
' statement while it is built, so overlapping calls on different threads would overwrite each
' other's text.
Imports System.Data.SqlClient

''' <summary>
''' Has no instance state. The one field is Shared and both entry points are Shared Subs, so callers
''' go through the class name, and every call works on the same sqlText.
''' </summary>
Public NotInheritable Class SalesPoster
   ''' <summary>
   ''' Scratch buffer for each SQL statement while it is assembled and then handed to a command or
   ''' loader. Because it is Shared, two calls running at once would overwrite each other's text
   ''' between the assignment and the line that reads it.
   ''' </summary>
   Private Shared sqlText As String

   ''' <summary>
   ''' Writes one pair of documents per sale line. For each dtB row it writes a whid document
   ''' holding that line, then a branid document holding the dtE rows that match the line's product,
   ''' and it keeps every line of the batch in a single transaction. The first three gates (the
   ''' CodeChars test, isEnabled False, docType not in docTypes) return quietly. Every later failure
   ''' shows a timed alert before returning. The docType argument only serves the membership test
   ''' and is then overwritten from the head row.
   ''' </summary>
   Public Shared Sub SettleSaleBatch(ByVal saleId As Integer, ByVal isEnabled As Boolean, ByVal docType As Integer, ByVal docTypes As List(Of Integer), ByVal itemIds As List(Of Integer))
      ' Runs before the Try, so this comparison and the isEnabled test can end the call with no
      ' database access and no alert. CStr turns FormLauncher.CodeChars(0) into text before it is
      ' compared with the looked-up string.
      If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then Return
      If Not isEnabled Then Return
      ' Outer handler for the loading and checking stage. Exceptions raised before the writing
      ' stage, such as a sale with no head row or a time text too short to cut, end up in the
      ' Catch at the very end of the method and are shown as an alert instead of reaching the
      ' caller.
      Try
         ' docTypes must not be Nothing. A Nothing list throws here inside the Try, and the call
         ' ends with the outer alert rather than a silent return.
         If Not docTypes.Contains(docType) Then Return

         ' ds is spliced straight into the next three queries as text. When the join yields an
         ' empty string, the Length test ends the call before any query runs and without an alert.
         Dim ds = GridHelper.JoinIntegerList(itemIds, CallerVerifier.GetString2(-1144066343), False)
         If ds.Length = 0 Then Return

         ' Loads the product rows for the ids in ds. A Nothing result ends the call silently,
         ' unlike the later loads of dtB and dtE, which show an alert before returning.
         Dim dtP = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1142147177) & ds & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143949733))
         If dtP Is Nothing Then Return

         ' Keying dtP on this column lets Rows.Find look up each sale line's product by the value
         ' in the line's own column. Rows.Find throws when a table has no primary key, so this
         ' must come before any lookup.
         dtP.PrimaryKey = {dtP.Columns(CallerVerifier.GetString2(-1142147308))}
         ' ds is rebuilt from the values of dtP's key column, using the same second argument that
         ' joined itemIds. Every later query that splices ds therefore sees the keys dtP actually
         ' returned rather than the raw itemIds.
         ds = SqlClauseBuilder.ConcatColumnValues(dtP, CallerVerifier.GetString2(-1142147308), CallerVerifier.GetString2(-1144066343))

         ' --------------------------- load head ------------------------------- '
         sqlText = CallerVerifier.GetString2(-1142146843) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144149713), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142146861) & saleId.ToString & CallerVerifier.GetString2(-1144100262)
         ' Reads the head row of saleId. saleId is concatenated as its ToString text, so the query
         ' matches exactly that number.
         Dim dtH = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1142146917))
         ' Rows(0) assumes the sale exists. An empty result throws here and is reported by the
         ' outer handler, and when several rows come back only the first is used.
         Dim rowH = dtH.Rows(0)
         docType = CInt(rowH(CallerVerifier.GetString2(-1144118778)))
         ' vatk takes the head row's value through an implicit conversion to Integer. A positive
         ' vatk later overrides the stored setting when prtype is chosen.
         Dim vatk As Integer = rowH(CallerVerifier.GetString2(-1142146922))
         ' The date part comes from three properties of the head row's date value, read by name
         ' through CallByName. They fill the year, month and day arguments of the DateTime
         ' constructor in that order. Hour and minute are cut from characters 0-1 and 3-4 of
         ' another column's text, and seconds are 0, so a text such as 14:05 gives 14 h 5 min. A
         ' text shorter than five characters, or one with non-digits in those places, throws and
         ' ends the call through the outer handler.
         Dim dateX As New DateTime(CallByName(rowH(CallerVerifier.GetString2(-1144104745)), CallerVerifier.GetString2(-1142146975), CallType.Get), CallByName(rowH(CallerVerifier.GetString2(-1144104745)), CallerVerifier.GetString2(-1142146946), CallType.Get), CallByName(rowH(CallerVerifier.GetString2(-1144104745)), CallerVerifier.GetString2(-1142146998), CallType.Get), CInt(rowH(CallerVerifier.GetString2(-1144118301)).ToString.Substring(0, 2)), CInt(rowH(CallerVerifier.GetString2(-1144118301)).ToString.Substring(3, 2)), 0)
         ' Every posted document is stamped one minute before the sale's time. So 14:05 becomes
         ' 14:04. A sale at 00:00 becomes 23:59 on the previous day, so the date sent with the
         ' documents changes too.
         Dim dateXoff = dateX.AddMinutes(-1)
         ' offtime is the shifted time written as two zero-padded hour digits, a looked-up
         ' separator, then two zero-padded minute digits, so 9:04 gives 09, the separator, 04. It
         ' is later bound to a VarChar parameter of length 5 on every document header.
         Dim offtime = dateXoff.Hour.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1144069676) & dateXoff.Minute.ToString.PadLeft(2, "0"c)

         '--------------------------- load data -------------------------------- '
         sqlText = CallerVerifier.GetString2(-1142147008) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144791252), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142147014) & ds & CallerVerifier.GetString2(-1142146752) & CStr(saleId) & CallerVerifier.GetString2(-1144100262)
         ' dtB holds the sale lines, filtered by the rebuilt ds list and by saleId. Every later
         ' loop walks its rows in the order the query returned them, and that order decides which
         ' document numbers each line receives.
         Dim dtB = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1142146766))
         ' A Nothing table stops the call with an alert before any write. An empty but non-Nothing
         ' table goes on: the transaction opens, the loop runs zero times, and the commit writes
         ' nothing.
         If dtB Is Nothing Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142146790), 10000)
            Return
         End If

         sqlText = CallerVerifier.GetString2(-1142146403) & ds & CallerVerifier.GetString2(-1144051193)
         ' dtE is queried with the same ds list. Later, for each line, its DefaultView is filtered
         ' down to the rows that belong on that line's branid document.
         Dim dtE = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1142146161))
         If dtE Is Nothing Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142146147), 10000)
            Return
         End If

         ' These ids stay 0 when the reader below returns no row. The checks that follow treat 0
         ' as absent and stop with an alert.
         Dim uid As Integer = 0
         Dim typeid As Integer = 0
         Dim whid As Integer = 0
         Dim branid As Integer = 0

         ' One statement joins three qualified names built by DataAccess.BuildQualifiedPath. It
         ' runs on whichever provider IsDirty selects, and only its first row is read.
         sqlText = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142145796), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142145832) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142145857), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142145912) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142145901), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142145949)

         ' DataAccess.IsDirty picks the provider for this read and is tested again before the
         ' writes. True uses SqlClient with DataAccess.ConnectionString, and False uses OLE DB
         ' with DataAccess2.ConnectionString.
         If DataAccess.IsDirty Then
            Dim dr As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, False)
            ' HasRows guards the single Read. When it is False, uid, whid and branid keep their 0
            ' defaults. A DBNull in any of the three columns makes CInt throw, and the outer
            ' handler reports it.
            If dr.HasRows Then
               dr.Read()
               uid = CInt(dr(CallerVerifier.GetString2(-1142145962)))
               whid = CInt(dr(CallerVerifier.GetString2(-1142145997)))
               branid = CInt(dr(CallerVerifier.GetString2(-1142146035)))
            End If
            dr.Close()
            dr = Nothing
         Else
            ' Same read through OLE DB with the same three column names, so both branches leave
            ' uid, whid and branid set the same way for the checks below.
            Dim dr1 As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sqlText, False)
            If dr1.HasRows Then
               dr1.Read()
               uid = CInt(dr1(CallerVerifier.GetString2(-1142145962)))
               whid = CInt(dr1(CallerVerifier.GetString2(-1142145997)))
               branid = CInt(dr1(CallerVerifier.GetString2(-1142146035)))
            End If
            dr1.Close()
            dr1 = Nothing
         End If

         '-------------------- check ----------------------------- '
         Dim typen As Integer = 0
         Dim typec As String = String.Empty
         ' uid is checked first because the product query below filters on it. whid and branid are
         ' checked only after the typeid lookup, so a user lacking both typeid and whid gets the
         ' typeid alert.
         If uid = 0 Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142146018), 10000)
            Return
         End If

         '----------------------------------- load prod prop ---------------------------------'
         sqlText = CallerVerifier.GetString2(-1144255011) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144921618), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143073595) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143562035), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143562032) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293758), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142145335) & uid.ToString & CallerVerifier.GetString2(-1144100262)
         ' dtPro is read for uid across three qualified names. It is keyed on the same key column
         ' name that dtSM and dt use, so rows can be found by uid's text.
         Dim dtPro = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1144214960))
         dtPro.PrimaryKey = {dtPro.Columns(CallerVerifier.GetString2(-1144101327))}
         ' typeid is the value SqlClauseBuilder.FindIntValueByKey returns for the key CStr(uid). A
         ' result of 0 stops the call with an alert, and typeid is later bound unchanged to every
         ' document header.
         typeid = SqlClauseBuilder.FindIntValueByKey(dtPro, CallerVerifier.GetString2(-1143562035), CStr(uid))
         If typeid = 0 Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142145349), 10000)
            Return
         End If

         ' typen chooses which dtSM column supplies vatp for the whid lines. The values 1, 2 and 3
         ' each name a fixed column. Any other value, 0 included, falls back to
         ' MainMenuHelper.EditionName. The column chosen for 1 is fetched with the same GetString2
         ' argument as the rate column read from dtE rows.
         typen = SqlClauseBuilder.FindIntValueByKey(dtPro, CallerVerifier.GetString2(-1142995972), CStr(uid))
         If typen = 1 Then
            typec = CallerVerifier.GetString2(-1144125052)
         ElseIf typen = 2 Then
            typec = CallerVerifier.GetString2(-1144293521)
         ElseIf typen = 3 Then
            typec = CallerVerifier.GetString2(-1144293512)
         Else
            typec = MainMenuHelper.EditionName
         End If

         ' whid must be non-zero because it keys the whid document and its row in dt.
         If whid = 0 Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142145206), 10000)
            Return
         End If

         ' branid must be non-zero because it keys the branid document and its row in dt.
         If branid = 0 Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142161153), 10000)
            Return
         End If

         ' ------------------------------------ settings ------------------------------------- '
         Dim prtype As Integer = 0
         ' prtype comes from the head row when vatk is positive. Otherwise it comes from the
         ' stored setting when that is non-empty, and otherwise it stays 0, which every header
         ' later sends as NULL. With vatk 3 the setting is never read.
         If vatk > 0 Then
            prtype = vatk
         Else
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty).ToString.Length > 0 Then
               ' The setting is fetched a second time and parsed with Integer.Parse, so
               ' non-numeric text throws and is reported by the outer handler. The first fetch
               ' only checks that the text is not empty.
               prtype = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), DBNull.Value)))
            End If
         End If

         ' --------------------------- load vat table ------------------------------------ '
         sqlText = CallerVerifier.GetString2(-1142161306)
         ' dtSM comes from a fixed query with nothing spliced in. It is keyed so that each line
         ' can find its rate row by a value taken from dtB.
         Dim dtSM = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1144031639))
         dtSM.PrimaryKey = {dtSM.Columns(CallerVerifier.GetString2(-1144101327))}

         ' --------------------------- load branches ------------------------------------ '
         sqlText = CallerVerifier.GetString2(-1143561795) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143344988), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143561833) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144104207), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142161322) & whid.ToString & CallerVerifier.GetString2(-1144066343) & branid.ToString & CallerVerifier.GetString2(-1144051193)
         ' dt holds only the rows for whid and branid, keyed on the shared key column. Every
         ' lookup into it, here and inside the writing loop, is by one of those two ids.
         Dim dt As DataTable = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1143561495))
         dt.PrimaryKey = {dt.Columns(CallerVerifier.GetString2(-1144101327))}

         '--------------------------- start ------------------------------------ '
         Dim voctimes As Integer = 0
         ' The whid row must exist. It supplies sellbran here, and later the header value and Bit
         ' value of every whid document.
         Dim row As DataRow = dt.Rows.Find(whid)
         If row Is Nothing Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142160932) & whid, 10000)
            Return
         End If

         ' sellbran chooses whose stored number, text and flag are read: the whid row's value when
         ' it is non-zero, else whid itself. A row value of 0 for whid 12 gives sellbran 12. A
         ' DBNull value throws in CInt and ends the call.
         Dim sellbran As Integer = CInt(row(CallerVerifier.GetString2(-1143344988)))
         If sellbran = 0 Then sellbran = whid
         ' starbr is read once per call and bound to every whid document header through an
         ' 8-character VarChar parameter.
         sqlText = CallerVerifier.GetString2(-1144509307) & sellbran.ToString & CallerVerifier.GetString2(-1144100262)
         Dim starbr As String = DataAccess2.ExecuteScalarString(sqlText)
         sqlText = CallerVerifier.GetString2(-1144511328) & sellbran.ToString & CallerVerifier.GetString2(-1144100262)
         ' har decides two things: whether voctimes starts from the stored number, and whether a
         ' new number is written back after each whid document. When har is False, voctimes starts
         ' at 0, still rises by one per document, and nothing is stored.
         Dim har As Boolean = DataAccess2.ExecuteScalarBool(sqlText)
         If har Then
            sqlText = CallerVerifier.GetString2(-1144511385) & sellbran.ToString & CallerVerifier.GetString2(-1144100262)
            ' voctimes becomes the stored number plus one, the number the first whid document will
            ' receive. A stored 41 gives 42.
            voctimes = DataAccess2.ExecuteScalarInt(sqlText)
            voctimes += 1
         End If

         Dim vono As Integer = 0
         ' Same preparation for branid. branbc, starbc, abouc and vono play the parts that
         ' sellbran, starbr, har and voctimes play for whid, and a missing dt row for branid stops
         ' the call with an alert naming it.
         row = dt.Rows.Find(branid)
         If row Is Nothing Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142161103) & branid, 10000)
            Return
         End If

         Dim branbc As Integer = CInt(row(CallerVerifier.GetString2(-1143344988)))
         If branbc = 0 Then branbc = branid
         sqlText = CallerVerifier.GetString2(-1144509307) & branbc.ToString & CallerVerifier.GetString2(-1144100262)
         Dim starbc As String = DataAccess2.ExecuteScalarString(sqlText)
         sqlText = CallerVerifier.GetString2(-1144511328) & branbc.ToString & CallerVerifier.GetString2(-1144100262)
         Dim abouc As Boolean = DataAccess2.ExecuteScalarBool(sqlText)
         If abouc Then
            sqlText = CallerVerifier.GetString2(-1144511385) & branbc.ToString & CallerVerifier.GetString2(-1144100262)
            ' vono starts one past the stored number, so a stored 7 gives 8. It stays 0 when abouc
            ' is False.
            vono = DataAccess2.ExecuteScalarInt(sqlText)
            vono += 1
         End If

         '--------------------------------------------- loop ------------------------------------------ '
         Dim dv As DataView = dtE.DefaultView
         ' dv is dtE's shared default view. Each line replaces its RowFilter before use, so during
         ' a line it shows only the rows for that line's product.
         Dim lstx As New List(Of String)
         ' lstx gathers one message per line and is shown only after the commit, so a rolled-back
         ' batch produces failure alerts but no line messages.
         Dim lstg As String = String.Empty
         Dim qt As Decimal = 1
         Dim stxID As Integer = 0
         Dim movID As Integer = 0
         ' postedIds receives stxID and then movID for every line pair in posting order, and it
         ' feeds the sync step after the transaction. Every write failure returns before that
         ' step, so nothing is synced for a failed batch.
         Dim postedIds As New List(Of Integer)

         Try
            ' vato and dino are fetched once per call and bound unchanged to every document
            ' header, whid and branid alike.
            Dim vato As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355584))
            Dim dino As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))

            ' vatp, vata, vatc and limg are reused for every line. Each one is fully reassigned
            ' before it is read, so figures from one line never reach the next.
            Dim vatp As Decimal
            Dim vata As Decimal = 0
            Dim vatc As Decimal = 0
            Dim limg As Decimal = 0

            ' rowG, rowV, wid and er are also per-line scratch values. wid is overwritten inside
            ' the dtE loop, which is why each line sets it again from its own row before building
            ' the filter.
            Dim rowG As DataRow
            Dim rowV As DataRow
            Dim wid As Integer
            Dim er As Integer

            ' Both branches below write the same documents, lines and follow-up statements in the
            ' same order, so a change to one has to be mirrored in the other to keep the providers
            ' in step.
            If DataAccess.IsDirty Then
               ' One connection and one transaction carry every write of the batch. A rollback
               ' therefore undoes every document, line, number write-back and follow-up statement
               ' written so far.
               Dim myConn As New SqlConnection(DataAccess.ConnectionString)
               Dim st As New SqlCommand
               Dim stv As New SqlCommand
               Dim stc As New SqlCommand

               If myConn.State = ConnectionState.Closed Then myConn.Open()
               ' Each SqlCommand gets the transaction as well as the connection. SqlClient refuses
               ' to execute a command on a connection with a pending local transaction unless that
               ' command's Transaction is set to it.
               Dim trans = myConn.BeginTransaction()
               st.Connection = myConn
               st.Transaction = trans
               stv.Connection = myConn
               stv.Transaction = trans
               stc.Connection = myConn
               stc.Transaction = trans

               Try
                  ' st holds one parameterized statement that creates a document header. Its 20
                  ' parameters are added once here, and only their values change from one header
                  ' to the next.
                  sqlText = CallerVerifier.GetString2(-1142160752)
                  st.CommandText = sqlText
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975591), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975558), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975605), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975634), SqlDbType.VarChar, 8)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975623), SqlDbType.Int)
                  ' SqlDbType.Date keeps only the calendar date, so the shifted time travels
                  ' separately in the 5-character parameter that follows.
                  st.Parameters.Add(CallerVerifier.GetString2(-1144386506), SqlDbType.Date)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975672), SqlDbType.VarChar, 5)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975675), SqlDbType.VarChar, 50)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975704), SqlDbType.VarChar, 50)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975694), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975718), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975723), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160138), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160165), SqlDbType.Int)
                  ' The six amount parameters use SqlDbType.Real, a single-precision type. The
                  ' Decimal products assigned to them are stored with about seven significant
                  ' digits.
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160209), SqlDbType.Real)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160197), SqlDbType.Real)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160245), SqlDbType.Real)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160227), SqlDbType.Real)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160286), SqlDbType.Real)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160310), SqlDbType.Real)

                  ' stv creates one line under a document and returns a value that is checked for
                  ' > 0. Its 16 parameters serve both the single whid line and each dtE row
                  ' written under the branid document.
                  sqlText = CallerVerifier.GetString2(-1142160301)
                  stv.CommandText = sqlText
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142975214), SqlDbType.Int)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974751), SqlDbType.Int)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974724), SqlDbType.VarChar, 200)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974781), SqlDbType.Int)
                  ' The only Decimal parameter. It receives vatp, which comes from dtSM for the
                  ' whid line and from the dtE row for branid lines.
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974765), SqlDbType.Decimal, 5, 2)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974808), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974792), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974835), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974825), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974879), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974862), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974911), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974894), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974938), SqlDbType.Real)
                  ' The Bit parameter takes a column of the dt row for the document's own id, whid
                  ' or branid.
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974921), SqlDbType.Bit)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142975289), SqlDbType.VarChar, 200)

                  Try
                     ' Each pass writes the whid header and its single line, then the branid
                     ' header and its dtE lines, then six statements pairing the ids. A failure at
                     ' any step rolls back the whole batch. The Return inside this Try still runs
                     ' the Finally block that closes the connection.
                     For Each rw As DataRow In dtB.Rows
                        ' The line's product must be in dtP. A line without one cancels the whole
                        ' batch, not just itself, and the alert names it by the line's own text
                        ' column.
                        rowG = dtP.Rows.Find(rw(CallerVerifier.GetString2(-1144315611)))
                        If rowG Is Nothing Then
                           GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142160110) & rw(CallerVerifier.GetString2(-1144123753)), 10000)
                           trans.Rollback()
                           Return
                        End If

                        ' qt is this line's quantity as a Decimal. It scales the product values on
                        ' both headers of the line and the dtE quantities on the branid lines.
                        qt = rw(CallerVerifier.GetString2(-1144126548)) / 1

                        ' The message opens with the number this line's whid document is about to
                        ' receive, because voctimes has not yet been incremented. With voctimes
                        ' 42, the message carries 42 and the document gets 42.
                        lstg = CallerVerifier.GetString2(-1142159729) & voctimes.ToString

                        ' The row is found again on every pass because the branid half of the
                        ' previous pass left row on the branid row. This header and its Bit value
                        ' have to read the whid row.
                        row = dt.Rows.Find(whid)

                        st.Parameters(CallerVerifier.GetString2(-1142975591)).Value = whid
                        st.Parameters(CallerVerifier.GetString2(-1142975558)).Value = uid
                        st.Parameters(CallerVerifier.GetString2(-1142975605)).Value = typeid
                        st.Parameters(CallerVerifier.GetString2(-1142975634)).Value = starbr
                        ' voctimes is bound first and incremented afterwards, so lines get
                        ' consecutive numbers. Starting at 42, three lines get 42, 43 and 44, and
                        ' voctimes ends at 45.
                        st.Parameters(CallerVerifier.GetString2(-1142975623)).Value = voctimes
                        voctimes += 1
                        ' dateXoff is already a DateTime, so Convert.ToDateTime returns it as it
                        ' is. The Date parameter keeps only its date.
                        st.Parameters(CallerVerifier.GetString2(-1144386506)).Value = Convert.ToDateTime(dateXoff)
                        st.Parameters(CallerVerifier.GetString2(-1142975672)).Value = offtime
                        st.Parameters(CallerVerifier.GetString2(-1142975675)).Value = vato
                        st.Parameters(CallerVerifier.GetString2(-1142975704)).Value = dino
                        st.Parameters(CallerVerifier.GetString2(-1142975694)).Value = row(CallerVerifier.GetString2(-1144853197))
                        ' IIf returns Object, so one expression can yield either DBNull.Value or
                        ' the Integer prtype. A prtype of 0 is sent as NULL.
                        st.Parameters(CallerVerifier.GetString2(-1142975718)).Value = IIf(prtype = 0, DBNull.Value, prtype)
                        st.Parameters(CallerVerifier.GetString2(-1142975723)).Value = DBNull.Value
                        ' Both key parameters receive the same product key from dtP for this
                        ' line's header.
                        st.Parameters(CallerVerifier.GetString2(-1142160138)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                        st.Parameters(CallerVerifier.GetString2(-1142160165)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                        ' Three header amounts are the product row's values scaled by qt, so qt 3
                        ' and a value of 4.50 give 13.50. The amount between them is copied
                        ' unscaled, and the last two are always 0.
                        st.Parameters(CallerVerifier.GetString2(-1142160209)).Value = qt * rowG(CallerVerifier.GetString2(-1142159746))
                        st.Parameters(CallerVerifier.GetString2(-1142160197)).Value = rowG(CallerVerifier.GetString2(-1142159797))
                        st.Parameters(CallerVerifier.GetString2(-1142160245)).Value = qt * rowG(CallerVerifier.GetString2(-1142159804))
                        st.Parameters(CallerVerifier.GetString2(-1142160227)).Value = qt * rowG(CallerVerifier.GetString2(-1142159825))
                        st.Parameters(CallerVerifier.GetString2(-1142160286)).Value = 0
                        st.Parameters(CallerVerifier.GetString2(-1142160310)).Value = 0

                        ' ExecuteScalar returns the first column of the first row. Option Strict
                        ' is off, so the value is converted to Integer on assignment. An empty
                        ' result (Nothing) becomes 0 and takes the alert branch, while a DBNull
                        ' throws and is caught below.
                        stxID = st.ExecuteScalar
                        If stxID > 0 Then
                           ' wid is set only here, from the line's product column. It serves this
                           ' line and then the dtE filter of the branid half, so it must be set
                           ' before that filter is built.
                           wid = CInt(rw(CallerVerifier.GetString2(-1144315611)))
                           ' The line's rate row is looked up in dtSM by another column of the
                           ' line. A miss cancels the batch, and the alert names the value that
                           ' was not found.
                           rowV = dtSM.Rows.Find(rw(CallerVerifier.GetString2(-1143998369)))
                           If rowV Is Nothing Then
                              GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1143559744) & rw(CallerVerifier.GetString2(-1143998369)), 10000)
                              trans.Rollback()
                              Return
                           End If
                           ' For typen 0 both branches read MainMenuHelper.EditionName, because
                           ' typec was already set to it. For 1, 2 or 3 the column chosen earlier
                           ' is read. CDec throws on a DBNull rate, and the Catch below rolls back
                           ' the batch.
                           If typen = 0 Then
                              vatp = CDec(rowV(MainMenuHelper.EditionName))
                           Else
                              vatp = CDec(rowV(typec))
                           End If

                           stv.Parameters(CallerVerifier.GetString2(-1142975214)).Value = stxID
                           stv.Parameters(CallerVerifier.GetString2(-1142974751)).Value = wid
                           ' The line's text is appended after a looked-up separator, so the
                           ' finished message holds the document number followed by this line's
                           ' text.
                           lstg += CallerVerifier.GetString2(-1144104199) & rw(CallerVerifier.GetString2(-1144123753))
                           stv.Parameters(CallerVerifier.GetString2(-1142974724)).Value = rw(CallerVerifier.GetString2(-1144123753))
                           stv.Parameters(CallerVerifier.GetString2(-1142974781)).Value = rw(CallerVerifier.GetString2(-1144233979))
                           stv.Parameters(CallerVerifier.GetString2(-1142974765)).Value = vatp
                           ' Reads directly the same column that qt came from. The dtE lines on
                           ' the branid document use qt times their own quantity instead.
                           stv.Parameters(CallerVerifier.GetString2(-1142974808)).Value = rw(CallerVerifier.GetString2(-1144126548))
                           stv.Parameters(CallerVerifier.GetString2(-1142974792)).Value = rw(CallerVerifier.GetString2(-1144232832))
                           ' The unit value is raised by vatp percent and left unrounded, so 10.00
                           ' with vatp 24 gives 12.40.
                           stv.Parameters(CallerVerifier.GetString2(-1142974835)).Value = rw(CallerVerifier.GetString2(-1144232832)) + (rw(CallerVerifier.GetString2(-1144232832)) * (vatp / 100))
                           ' vata, vatc and limg are each rounded to FormLauncher.TaxPrecision
                           ' digits with midpoints away from zero, so 2.345 at two digits becomes
                           ' 2.35 rather than the 2.34 of banker's rounding. For 12.50 times 3
                           ' with vatp 24, vata is 37.50, vatc is 9.00 and limg is 46.50.
                           vata = Math.Round(rw(CallerVerifier.GetString2(-1144232832)) * rw(CallerVerifier.GetString2(-1144126548)), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                           stv.Parameters(CallerVerifier.GetString2(-1142974825)).Value = vata
                           ' vatc is computed from the already rounded vata. limg adds two figures
                           ' that are already at the chosen precision, so limg always equals vata
                           ' plus vatc exactly.
                           vatc = Math.Round(vata * (vatp / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                           stv.Parameters(CallerVerifier.GetString2(-1142974879)).Value = vatc
                           limg = Math.Round(vata + vatc, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                           stv.Parameters(CallerVerifier.GetString2(-1142974862)).Value = limg
                           ' Three line amounts are always 0 in this method, on the whid line and
                           ' on every dtE line.
                           stv.Parameters(CallerVerifier.GetString2(-1142974911)).Value = 0
                           stv.Parameters(CallerVerifier.GetString2(-1142974894)).Value = 0
                           stv.Parameters(CallerVerifier.GetString2(-1142974938)).Value = 0
                           ' The Bit value comes from row, which still points at the whid row
                           ' found at the top of this pass.
                           stv.Parameters(CallerVerifier.GetString2(-1142974921)).Value = row(CallerVerifier.GetString2(-1143014975))
                           ' The whid line sends an empty string in the last parameter. dtE lines
                           ' send a value from their own row there.
                           stv.Parameters(CallerVerifier.GetString2(-1142975289)).Value = String.Empty

                           ' A result of 0 or less, including an empty result converted to 0,
                           ' rolls back the batch with an alert naming the line.
                           er = stv.ExecuteScalar
                           If er > 0 Then
                              If har Then
                                 ' The value passed here is voctimes less the increment at 277,
                                 ' which is the number just given to the document. With a
                                 ' stored 41, the document gets 42 and 42 is passed here. This
                                 ' runs once per sale line, so the last pass leaves the highest
                                 ' value.
                                 sqlText = CallerVerifier.GetString2(-1144510890) & (voctimes - 1).ToString & CallerVerifier.GetString2(-1144354543) & sellbran.ToString & CallerVerifier.GetString2(-1144100262)
                                 ' stc has no parameters and is reused for every follow-up
                                 ' statement. Only its CommandText changes, and it runs in the
                                 ' same transaction as st and stv, so a later rollback undoes
                                 ' these statements too.
                                 stc.CommandText = sqlText
                                 stc.ExecuteNonQuery()
                              End If

                              ' Three statements follow that splice FormLauncher.ColorSchemeIndex
                              ' into looked-up text together with stxID. The values are
                              ' concatenated rather than bound, so their ToString text is exactly
                              ' what the database receives.
                              sqlText = CallerVerifier.GetString2(-1142159811) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159405) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159545) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159179) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159302) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                              stc.CommandText = sqlText
                              stc.ExecuteNonQuery()

                              ' This statement's counterpart for the branid document differs only
                              ' in the looked-up piece placed just before the id.
                              sqlText = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142158931) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                              stc.CommandText = sqlText
                              stc.ExecuteNonQuery()

                              sqlText = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142158621) & stxID.ToString
                              stc.CommandText = sqlText
                              stc.ExecuteNonQuery()

                              ' These three statements take only stxID and run for every whid
                              ' document, whatever the gate below decides.
                              sqlText = CallerVerifier.GetString2(-1142158361) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                              stc.CommandText = sqlText
                              stc.ExecuteNonQuery()
                              sqlText = CallerVerifier.GetString2(-1144509953) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                              stc.CommandText = sqlText
                              stc.ExecuteNonQuery()
                              sqlText = CallerVerifier.GetString2(-1144353112) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                              stc.CommandText = sqlText
                              stc.ExecuteNonQuery()

                              ' The second entry of FormLauncher.CodeChars gates three extra
                              ' statements for this document. The branid document tests the same
                              ' expression again.
                              If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                 sqlText = CallerVerifier.GetString2(-1144351625) & stxID.ToString & CallerVerifier.GetString2(-1144051193)
                                 stc.CommandText = sqlText
                                 stc.ExecuteNonQuery()

                                 ' FormLauncher.PendingAmount appears twice. Its ToString follows
                                 ' the current culture, and the text goes through
                                 ' AppHelper.NormalizeDecimalPoint before it is spliced into the
                                 ' SQL.
                                 sqlText = CallerVerifier.GetString2(-1143047522) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1143047672) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1142157828) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                                 stc.CommandText = sqlText
                                 stc.ExecuteNonQuery()

                                 ' stxID is spliced into this statement twice.
                                 sqlText = CallerVerifier.GetString2(-1144350654) & stxID.ToString & CallerVerifier.GetString2(-1144350345) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                                 stc.CommandText = sqlText
                                 stc.ExecuteNonQuery()
                              End If
                           Else
                              ' A line result of 0 or less means the line was not written. The
                              ' batch rolls back, and neither line messages nor sync follow.
                              GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157612) & rw(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1142157745), 10000)
                              trans.Rollback()
                              Return
                           End If
                        Else
                           ' Reached when the header returns 0 or less. The alert appends a column
                           ' of the whid row, fetched with the same GetString2 argument that read
                           ' docType from the head row.
                           GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157772) & row(CallerVerifier.GetString2(-1144118778)) & String.Empty, 10000)
                           trans.Rollback()
                           Return
                        End If

                        '----------------------------------------------------mov ------------------------------
                        row = dt.Rows.Find(branid)

                        ' row now points at the branid row and stays there for the rest of the
                        ' pass. This header and every dtE line read their header and Bit values
                        ' from it.
                        st.Parameters(CallerVerifier.GetString2(-1142975591)).Value = branid
                        st.Parameters(CallerVerifier.GetString2(-1142975558)).Value = uid
                        st.Parameters(CallerVerifier.GetString2(-1142975605)).Value = typeid
                        st.Parameters(CallerVerifier.GetString2(-1142975634)).Value = starbc
                        ' vono follows the same bind-then-increment rule as voctimes, so each
                        ' line's branid document takes the next number. From 8, two lines get 8
                        ' and 9.
                        st.Parameters(CallerVerifier.GetString2(-1142975623)).Value = vono
                        vono += 1
                        st.Parameters(CallerVerifier.GetString2(-1144386506)).Value = Convert.ToDateTime(dateXoff)
                        st.Parameters(CallerVerifier.GetString2(-1142975672)).Value = offtime
                        st.Parameters(CallerVerifier.GetString2(-1142975675)).Value = vato
                        st.Parameters(CallerVerifier.GetString2(-1142975704)).Value = dino
                        st.Parameters(CallerVerifier.GetString2(-1142975694)).Value = row(CallerVerifier.GetString2(-1144853197))
                        st.Parameters(CallerVerifier.GetString2(-1142975718)).Value = IIf(prtype = 0, DBNull.Value, prtype)
                        st.Parameters(CallerVerifier.GetString2(-1142975723)).Value = DBNull.Value
                        st.Parameters(CallerVerifier.GetString2(-1142160138)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                        st.Parameters(CallerVerifier.GetString2(-1142160165)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                        ' The branid header receives the same qt-scaled product values and the
                        ' same keys as this line's whid header.
                        st.Parameters(CallerVerifier.GetString2(-1142160209)).Value = qt * rowG(CallerVerifier.GetString2(-1142159746))
                        st.Parameters(CallerVerifier.GetString2(-1142160197)).Value = rowG(CallerVerifier.GetString2(-1142159797))
                        st.Parameters(CallerVerifier.GetString2(-1142160245)).Value = qt * rowG(CallerVerifier.GetString2(-1142159804))
                        st.Parameters(CallerVerifier.GetString2(-1142160227)).Value = qt * rowG(CallerVerifier.GetString2(-1142159825))
                        st.Parameters(CallerVerifier.GetString2(-1142160286)).Value = 0
                        st.Parameters(CallerVerifier.GetString2(-1142160310)).Value = 0

                        ' movID is read and converted the same way as stxID. A result of 0 or less
                        ' rolls back the batch.
                        movID = st.ExecuteScalar
                        If movID > 0 Then
                           ' The filter selects dtE rows by the wid this pass set from the line,
                           ' so with wid 17 the filter text holds 17 between two looked-up pieces.
                           ' A line with no matching dtE rows still gets its branid header and
                           ' follow-ups, just with no lines under it.
                           dv.RowFilter = CallerVerifier.GetString2(-1142157353) & wid & CallerVerifier.GetString2(-1144100262)
                           For Each drv As DataRowView In dv
                              ' wid is reused for each dtE row's own id. This does not alter the
                              ' active filter, which was already built as text, and the next pass
                              ' sets wid afresh from its line.
                              wid = CInt(drv(CallerVerifier.GetString2(-1144853677)))
                              stv.Parameters(CallerVerifier.GetString2(-1142975214)).Value = movID
                              stv.Parameters(CallerVerifier.GetString2(-1142974751)).Value = wid
                              stv.Parameters(CallerVerifier.GetString2(-1142974724)).Value = drv(CallerVerifier.GetString2(-1144123753))
                              stv.Parameters(CallerVerifier.GetString2(-1142974781)).Value = drv(CallerVerifier.GetString2(-1144212466))
                              ' vatp comes from the dtE row here, not from dtSM, and the same
                              ' value is bound to the Decimal parameter.
                              vatp = CDec(drv(CallerVerifier.GetString2(-1144125052)))
                              stv.Parameters(CallerVerifier.GetString2(-1142974765)).Value = drv(CallerVerifier.GetString2(-1144125052))
                              ' The dtE row's quantity is scaled by the line's qt, so qt 3 and a
                              ' row value of 2 give 6.
                              stv.Parameters(CallerVerifier.GetString2(-1142974808)).Value = qt * drv(CallerVerifier.GetString2(-1144126548))
                              stv.Parameters(CallerVerifier.GetString2(-1142974792)).Value = drv(CallerVerifier.GetString2(-1144295311))
                              stv.Parameters(CallerVerifier.GetString2(-1142974835)).Value = drv(CallerVerifier.GetString2(-1144295311)) + (drv(CallerVerifier.GetString2(-1144295311)) * (vatp / 100))
                              ' vata uses the scaled quantity: 1.20 times 6 gives 7.20. With vatp
                              ' 24, vatc is 1.728, rounded to 1.73 at two digits, and limg is
                              ' 8.93.
                              vata = Math.Round(drv(CallerVerifier.GetString2(-1144295311)) * (qt * drv(CallerVerifier.GetString2(-1144126548))), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                              stv.Parameters(CallerVerifier.GetString2(-1142974825)).Value = vata
                              vatc = Math.Round(vata * (vatp / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                              stv.Parameters(CallerVerifier.GetString2(-1142974879)).Value = vatc
                              limg = Math.Round(vata + vatc, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                              stv.Parameters(CallerVerifier.GetString2(-1142974862)).Value = limg
                              stv.Parameters(CallerVerifier.GetString2(-1142974911)).Value = 0
                              stv.Parameters(CallerVerifier.GetString2(-1142974894)).Value = 0
                              stv.Parameters(CallerVerifier.GetString2(-1142974938)).Value = 0
                              stv.Parameters(CallerVerifier.GetString2(-1142974921)).Value = row(CallerVerifier.GetString2(-1143014975))
                              ' Unlike the whid line, each dtE line sends a value from its own row
                              ' in the last parameter.
                              stv.Parameters(CallerVerifier.GetString2(-1142975289)).Value = drv(CallerVerifier.GetString2(-1144123118))

                              ' Any dtE line that returns 0 or less rolls back the whole batch,
                              ' including documents already written for earlier lines.
                              er = stv.ExecuteScalar
                              If er > 0 Then
                              Else
                                 GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157404) & drv(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1142157449), 10000)
                                 trans.Rollback()
                                 Return
                              End If
                           Next

                           ' vono - 1 is the number this line's branid document just received, so
                           ' 8 when 7 was stored. The write-back runs once per line, so after the
                           ' batch the stored value is the last number used.
                           If abouc Then
                              sqlText = CallerVerifier.GetString2(-1144510890) & (vono - 1).ToString & CallerVerifier.GetString2(-1144354543) & branbc.ToString & CallerVerifier.GetString2(-1144100262)
                              stc.CommandText = sqlText
                              stc.ExecuteNonQuery()
                           End If

                           ' The branid document gets the same follow-up statements as the whid
                           ' document, with movID in place of stxID.
                           sqlText = CallerVerifier.GetString2(-1142159811) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159405) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159545) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159179) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159302) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                           stc.CommandText = sqlText
                           stc.ExecuteNonQuery()

                           sqlText = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142158931) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144510646) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                           stc.CommandText = sqlText
                           stc.ExecuteNonQuery()

                           sqlText = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142158621) & movID.ToString
                           stc.CommandText = sqlText
                           stc.ExecuteNonQuery()

                           sqlText = CallerVerifier.GetString2(-1142158361) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                           stc.CommandText = sqlText
                           stc.ExecuteNonQuery()
                           sqlText = CallerVerifier.GetString2(-1144509953) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                           stc.CommandText = sqlText
                           stc.ExecuteNonQuery()
                           sqlText = CallerVerifier.GetString2(-1144353112) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                           stc.CommandText = sqlText
                           stc.ExecuteNonQuery()

                           ' Same gate as for the whid document, evaluated again with the same
                           ' expression.
                           If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                              sqlText = CallerVerifier.GetString2(-1144351625) & movID.ToString & CallerVerifier.GetString2(-1144051193)
                              stc.CommandText = sqlText
                              stc.ExecuteNonQuery()

                              sqlText = CallerVerifier.GetString2(-1143047522) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1143047672) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1142157828) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                              stc.CommandText = sqlText
                              stc.ExecuteNonQuery()

                              sqlText = CallerVerifier.GetString2(-1144350654) & movID.ToString & CallerVerifier.GetString2(-1144350345) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                              stc.CommandText = sqlText
                              stc.ExecuteNonQuery()
                           End If
                        Else
                           GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157506) & row(CallerVerifier.GetString2(-1144118778)) & String.Empty, 10000)
                           trans.Rollback()
                           Return
                        End If

                        ' Six statements with the same looked-up prefix pair saleId, stxID and
                        ' movID in every ordered pair: the sale with each document, each document
                        ' with the sale, and each document with the other.
                        sqlText = CallerVerifier.GetString2(-1143406014) & saleId.ToString & CallerVerifier.GetString2(-1144066343) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1143406014) & saleId.ToString & CallerVerifier.GetString2(-1144066343) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1143406014) & stxID.ToString & CallerVerifier.GetString2(-1144066343) & saleId.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1143406014) & stxID.ToString & CallerVerifier.GetString2(-1144066343) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1143406014) & movID.ToString & CallerVerifier.GetString2(-1144066343) & saleId.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1143406014) & movID.ToString & CallerVerifier.GetString2(-1144066343) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()

                        ' The line's message and both ids are kept only in memory until the
                        ' commit. A later failure returns first, so they are never shown or
                        ' synced.
                        lstx.Add(lstg)
                        postedIds.Add(stxID)
                        postedIds.Add(movID)
                     Next

                     ' A single commit after the last line makes the batch all-or-nothing. Every
                     ' early Return has already rolled back, so reaching this line means every
                     ' line pair was written.
                     trans.Commit()

                     ' Messages are shown one by one, in line order, only after the commit has
                     ' succeeded. Each is passed 5000, where the failure alerts pass 10000.
                     For i As Integer = 0 To lstx.Count - 1
                        GridHelper.ShowAlertWithDelay(lstx(i), 5000)
                     Next

                  Catch ex As Exception
                     ' Failures inside the posting loop roll back and return, so the sync step
                     ' after the transaction block is skipped.
                     trans.Rollback()
                     GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1144519290) & ex.Message.ToString, 10000)
                     Return
                  End Try
               Catch ex As Exception
                  ' Covers errors while the commands and their parameters are being prepared,
                  ' before the loop starts.
                  trans.Rollback()
                  GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1143555349) & ex.Message.ToString, 10000)
                  Return
               Finally
                  ' Finally runs on every exit from the Try, including the early Returns after a
                  ' rollback. The connection is closed and every command and transaction object is
                  ' disposed each time.
                  myConn.Close()
                  myConn.Dispose()
                  st.Dispose()
                  st = Nothing
                  stv.Dispose()
                  stv = Nothing
                  stc.Dispose()
                  stc = Nothing
                  trans.Dispose()
                  trans = Nothing
               End Try

            Else
               ' The OLE DB path writes the same documents but splits each insert from the
               ' read-back of its result. st1v and st1c run the inserts with ExecuteNonQuery, and
               ' st1 fetches a value afterwards.
               Dim con1 As New OleDb.OleDbConnection(DataAccess2.ConnectionString)
               Dim st1 As New OleDb.OleDbCommand
               Dim st1v As New OleDb.OleDbCommand
               Dim st1c As New OleDb.OleDbCommand
               Dim st1e As New OleDb.OleDbCommand

               ' All four OleDbCommand objects join the one OleDbTransaction. The read-backs and
               ' follow-up statements see the uncommitted rows, and a rollback removes all of them
               ' together.
               If con1.State = ConnectionState.Closed Then con1.Open()
               Dim trans = con1.BeginTransaction()
               st1.Connection = con1
               st1.Transaction = trans
               st1v.Connection = con1
               st1v.Transaction = trans
               st1c.Connection = con1
               st1c.Transaction = trans
               st1e.Connection = con1
               st1e.Transaction = trans

               Try
                  ' st1 has one fixed query and no parameters. It runs right after each insert to
                  ' obtain stxID, er or movID, so it must stay directly after the insert it reads
                  ' back.
                  st1.CommandText = CallerVerifier.GetString2(-1144202308)
                  sqlText = CallerVerifier.GetString2(-1142157089)
                  st1v.CommandText = sqlText
                  ' OLE DB binds parameters by position, not by name. These Add calls must stay in
                  ' the order of the placeholders in st1v's statement, and the names only mirror
                  ' those of the SqlClient branch.
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975591), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975558), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975605), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975634), OleDb.OleDbType.VarChar, 8)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975623), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1144386506), OleDb.OleDbType.Date)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975672), OleDb.OleDbType.VarChar, 5)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975675), OleDb.OleDbType.VarChar, 50)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975704), OleDb.OleDbType.VarChar, 50)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975694), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975718), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975723), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160138), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160165), OleDb.OleDbType.Integer)
                  ' OleDbType.Single plays the role SqlDbType.Real plays in the SqlClient branch,
                  ' so these amounts are also stored in single precision.
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160209), OleDb.OleDbType.Single)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160197), OleDb.OleDbType.Single)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160245), OleDb.OleDbType.Single)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160227), OleDb.OleDbType.Single)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160286), OleDb.OleDbType.Single)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160310), OleDb.OleDbType.Single)

                  sqlText = CallerVerifier.GetString2(-1143555115)
                  st1c.CommandText = sqlText
                  ' st1c is the OLE DB counterpart of stv. Its order, including Boolean for the
                  ' Bit value, has to match the placeholders of its statement.
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142975214), OleDb.OleDbType.Integer)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974751), OleDb.OleDbType.Integer)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974724), OleDb.OleDbType.VarChar, 200)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974781), OleDb.OleDbType.Integer)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974765), OleDb.OleDbType.Decimal, 5, 2)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974808), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974792), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974835), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974825), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974879), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974862), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974911), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974894), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974938), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974921), OleDb.OleDbType.Boolean)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142975289), OleDb.OleDbType.VarChar, 200)

                  Try
                     ' The loop mirrors the SqlClient loop. It differs in three ways: each insert
                     ' is followed by a separate read-back, one follow-up statement splices an
                     ' extra qualified name, and one more statement runs for every document after
                     ' the gate.
                     For Each rw As DataRow In dtB.Rows
                        rowG = dtP.Rows.Find(rw(CallerVerifier.GetString2(-1144315611)))
                        If rowG Is Nothing Then
                           GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142160110) & rw(CallerVerifier.GetString2(-1144123753)), 10000)
                           trans.Rollback()
                           Return
                        End If
                        qt = rw(CallerVerifier.GetString2(-1144126548)) / 1
                        lstg = CallerVerifier.GetString2(-1142159729) & voctimes.ToString
                        row = dt.Rows.Find(whid)

                        st1v.Parameters(CallerVerifier.GetString2(-1142975591)).Value = whid
                        st1v.Parameters(CallerVerifier.GetString2(-1142975558)).Value = uid
                        st1v.Parameters(CallerVerifier.GetString2(-1142975605)).Value = typeid
                        st1v.Parameters(CallerVerifier.GetString2(-1142975634)).Value = starbr
                        st1v.Parameters(CallerVerifier.GetString2(-1142975623)).Value = voctimes
                        voctimes += 1
                        st1v.Parameters(CallerVerifier.GetString2(-1144386506)).Value = Convert.ToDateTime(dateXoff)
                        st1v.Parameters(CallerVerifier.GetString2(-1142975672)).Value = offtime
                        st1v.Parameters(CallerVerifier.GetString2(-1142975675)).Value = vato
                        st1v.Parameters(CallerVerifier.GetString2(-1142975704)).Value = dino
                        st1v.Parameters(CallerVerifier.GetString2(-1142975694)).Value = row(CallerVerifier.GetString2(-1144853197))
                        st1v.Parameters(CallerVerifier.GetString2(-1142975718)).Value = IIf(prtype = 0, DBNull.Value, prtype)
                        st1v.Parameters(CallerVerifier.GetString2(-1142975723)).Value = DBNull.Value
                        st1v.Parameters(CallerVerifier.GetString2(-1142160138)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                        st1v.Parameters(CallerVerifier.GetString2(-1142160165)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                        st1v.Parameters(CallerVerifier.GetString2(-1142160209)).Value = qt * rowG(CallerVerifier.GetString2(-1142159746))
                        st1v.Parameters(CallerVerifier.GetString2(-1142160197)).Value = rowG(CallerVerifier.GetString2(-1142159797))
                        st1v.Parameters(CallerVerifier.GetString2(-1142160245)).Value = qt * rowG(CallerVerifier.GetString2(-1142159804))
                        st1v.Parameters(CallerVerifier.GetString2(-1142160227)).Value = qt * rowG(CallerVerifier.GetString2(-1142159825))
                        st1v.Parameters(CallerVerifier.GetString2(-1142160286)).Value = 0
                        st1v.Parameters(CallerVerifier.GetString2(-1142160310)).Value = 0
                        ' The header is inserted here, and its id is read by st1 on the next line.
                        ' The insert's own result is not used.
                        st1v.ExecuteNonQuery()

                        ' stxID is whatever the fixed st1 query returns after the insert. Zero, or
                        ' an empty result converted to 0, takes the alert branch.
                        stxID = st1.ExecuteScalar
                        If stxID > 0 Then
                           wid = CInt(rw(CallerVerifier.GetString2(-1144315611)))
                           rowV = dtSM.Rows.Find(rw(CallerVerifier.GetString2(-1143998369)))
                           If rowV Is Nothing Then
                              GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1143559744) & rw(CallerVerifier.GetString2(-1143998369)), 10000)
                              trans.Rollback()
                              Return
                           End If
                           If typen = 0 Then
                              vatp = CDec(rowV(MainMenuHelper.EditionName))
                           Else
                              vatp = CDec(rowV(typec))
                           End If

                           st1c.Parameters(CallerVerifier.GetString2(-1142975214)).Value = stxID
                           st1c.Parameters(CallerVerifier.GetString2(-1142974751)).Value = wid
                           lstg += CallerVerifier.GetString2(-1144104199) & rw(CallerVerifier.GetString2(-1144123753))
                           st1c.Parameters(CallerVerifier.GetString2(-1142974724)).Value = rw(CallerVerifier.GetString2(-1144123753))
                           st1c.Parameters(CallerVerifier.GetString2(-1142974781)).Value = rw(CallerVerifier.GetString2(-1144233979))
                           st1c.Parameters(CallerVerifier.GetString2(-1142974765)).Value = vatp
                           st1c.Parameters(CallerVerifier.GetString2(-1142974808)).Value = rw(CallerVerifier.GetString2(-1144126548))
                           st1c.Parameters(CallerVerifier.GetString2(-1142974792)).Value = rw(CallerVerifier.GetString2(-1144232832))
                           st1c.Parameters(CallerVerifier.GetString2(-1142974835)).Value = rw(CallerVerifier.GetString2(-1144232832)) + (rw(CallerVerifier.GetString2(-1144232832)) * (vatp / 100))
                           vata = Math.Round(rw(CallerVerifier.GetString2(-1144232832)) * rw(CallerVerifier.GetString2(-1144126548)), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                           st1c.Parameters(CallerVerifier.GetString2(-1142974825)).Value = vata
                           vatc = Math.Round(vata * (vatp / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                           st1c.Parameters(CallerVerifier.GetString2(-1142974879)).Value = vatc
                           limg = Math.Round(vata + vatc, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                           st1c.Parameters(CallerVerifier.GetString2(-1142974862)).Value = limg
                           st1c.Parameters(CallerVerifier.GetString2(-1142974911)).Value = 0
                           st1c.Parameters(CallerVerifier.GetString2(-1142974894)).Value = 0
                           st1c.Parameters(CallerVerifier.GetString2(-1142974938)).Value = 0
                           st1c.Parameters(CallerVerifier.GetString2(-1142974921)).Value = row(CallerVerifier.GetString2(-1143014975))
                           st1c.Parameters(CallerVerifier.GetString2(-1142975289)).Value = String.Empty
                           st1c.ExecuteNonQuery()

                           ' st1 runs again after the line insert, and its result alone decides
                           ' whether the line counts as written.
                           er = st1.ExecuteScalar
                           If er > 0 Then
                              If har Then
                                 ' The write-back rule matches the SqlClient branch: it stores the
                                 ' number the document just received, one below voctimes.
                                 sqlText = CallerVerifier.GetString2(-1144510890) & (voctimes - 1).ToString & CallerVerifier.GetString2(-1144354543) & sellbran.ToString & CallerVerifier.GetString2(-1144100262)
                                 st1e.CommandText = sqlText
                                 st1e.ExecuteNonQuery()
                              End If

                              sqlText = CallerVerifier.GetString2(-1142156998) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156602) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156702) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156381) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156472) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                              st1e.CommandText = sqlText
                              st1e.ExecuteNonQuery()

                              ' Unlike its SqlClient counterpart, this statement also splices in a
                              ' qualified name from DataAccess.BuildQualifiedPath, followed by
                              ' another ColorSchemeIndex.
                              sqlText = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348912) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                              st1e.CommandText = sqlText
                              st1e.ExecuteNonQuery()

                              sqlText = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & stxID.ToString
                              st1e.CommandText = sqlText
                              st1e.ExecuteNonQuery()

                              ' Four statements keyed only on stxID follow, one more than in the
                              ' SqlClient branch.
                              sqlText = CallerVerifier.GetString2(-1143554914) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                              st1e.CommandText = sqlText
                              st1e.ExecuteNonQuery()

                              sqlText = CallerVerifier.GetString2(-1144299371) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                              st1e.CommandText = sqlText
                              st1e.ExecuteNonQuery()

                              sqlText = CallerVerifier.GetString2(-1144298779) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                              st1e.CommandText = sqlText
                              st1e.ExecuteNonQuery()

                              sqlText = CallerVerifier.GetString2(-1144298497) & stxID.ToString & CallerVerifier.GetString2(-1144051193)
                              st1e.CommandText = sqlText
                              st1e.ExecuteNonQuery()

                              ' Same gate as the SqlClient branch. Its three statements use OLE DB
                              ' text but splice the same values.
                              If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                 sqlText = CallerVerifier.GetString2(-1144298473) & stxID.ToString & CallerVerifier.GetString2(-1144051193)
                                 st1e.CommandText = sqlText
                                 st1e.ExecuteNonQuery()

                                 sqlText = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                                 st1e.CommandText = sqlText
                                 st1e.ExecuteNonQuery()

                                 sqlText = CallerVerifier.GetString2(-1144296986) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                                 st1e.CommandText = sqlText
                                 st1e.ExecuteNonQuery()
                              End If

                              ' Runs for every whid document after the gated block, whether or not
                              ' the gate passed. The SqlClient branch has no such statement.
                              sqlText = CallerVerifier.GetString2(-1144298284) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                              st1e.CommandText = sqlText
                              st1e.ExecuteNonQuery()
                           Else
                              GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157612) & rw(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1142157745), 10000)
                              trans.Rollback()
                              Return
                           End If
                        Else
                           GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157772) & row(CallerVerifier.GetString2(-1144118778)) & String.Empty, 10000)
                           trans.Rollback()
                           Return
                        End If

                        '----------------------------------------------------mov ------------------------------
                        row = dt.Rows.Find(branid)

                        ' Binds the branid header exactly as the SqlClient branch does, including
                        ' the bind-then-increment of vono.
                        st1v.Parameters(CallerVerifier.GetString2(-1142975591)).Value = branid
                        st1v.Parameters(CallerVerifier.GetString2(-1142975558)).Value = uid
                        st1v.Parameters(CallerVerifier.GetString2(-1142975605)).Value = typeid
                        st1v.Parameters(CallerVerifier.GetString2(-1142975634)).Value = starbc
                        st1v.Parameters(CallerVerifier.GetString2(-1142975623)).Value = vono
                        vono += 1
                        st1v.Parameters(CallerVerifier.GetString2(-1144386506)).Value = Convert.ToDateTime(dateXoff)
                        st1v.Parameters(CallerVerifier.GetString2(-1142975672)).Value = offtime
                        st1v.Parameters(CallerVerifier.GetString2(-1142975675)).Value = vato
                        st1v.Parameters(CallerVerifier.GetString2(-1142975704)).Value = dino
                        st1v.Parameters(CallerVerifier.GetString2(-1142975694)).Value = row(CallerVerifier.GetString2(-1144853197))
                        st1v.Parameters(CallerVerifier.GetString2(-1142975718)).Value = IIf(prtype = 0, DBNull.Value, prtype)
                        st1v.Parameters(CallerVerifier.GetString2(-1142975723)).Value = DBNull.Value
                        st1v.Parameters(CallerVerifier.GetString2(-1142160138)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                        st1v.Parameters(CallerVerifier.GetString2(-1142160165)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                        st1v.Parameters(CallerVerifier.GetString2(-1142160209)).Value = qt * rowG(CallerVerifier.GetString2(-1142159746))
                        st1v.Parameters(CallerVerifier.GetString2(-1142160197)).Value = rowG(CallerVerifier.GetString2(-1142159797))
                        st1v.Parameters(CallerVerifier.GetString2(-1142160245)).Value = qt * rowG(CallerVerifier.GetString2(-1142159804))
                        st1v.Parameters(CallerVerifier.GetString2(-1142160227)).Value = qt * rowG(CallerVerifier.GetString2(-1142159825))
                        st1v.Parameters(CallerVerifier.GetString2(-1142160286)).Value = 0
                        st1v.Parameters(CallerVerifier.GetString2(-1142160310)).Value = 0
                        ' Inserted here and read back by st1 on the next line, as for the whid
                        ' header.
                        st1v.ExecuteNonQuery()

                        movID = st1.ExecuteScalar
                        If movID > 0 Then
                           ' Same dtE filter and per-row loop as the SqlClient branch. Each row is
                           ' inserted by st1c and then confirmed by st1.
                           dv.RowFilter = CallerVerifier.GetString2(-1142157353) & wid & CallerVerifier.GetString2(-1144100262)
                           For Each drv As DataRowView In dv
                              wid = CInt(drv(CallerVerifier.GetString2(-1144853677)))
                              st1c.Parameters(CallerVerifier.GetString2(-1142975214)).Value = movID
                              st1c.Parameters(CallerVerifier.GetString2(-1142974751)).Value = wid
                              st1c.Parameters(CallerVerifier.GetString2(-1142974724)).Value = drv(CallerVerifier.GetString2(-1144123753))
                              st1c.Parameters(CallerVerifier.GetString2(-1142974781)).Value = drv(CallerVerifier.GetString2(-1144212466))
                              vatp = CDec(drv(CallerVerifier.GetString2(-1144125052)))
                              st1c.Parameters(CallerVerifier.GetString2(-1142974765)).Value = drv(CallerVerifier.GetString2(-1144125052))
                              st1c.Parameters(CallerVerifier.GetString2(-1142974808)).Value = qt * drv(CallerVerifier.GetString2(-1144126548))
                              st1c.Parameters(CallerVerifier.GetString2(-1142974792)).Value = drv(CallerVerifier.GetString2(-1144295311))
                              st1c.Parameters(CallerVerifier.GetString2(-1142974835)).Value = drv(CallerVerifier.GetString2(-1144295311)) + (drv(CallerVerifier.GetString2(-1144295311)) * (vatp / 100))
                              vata = Math.Round(drv(CallerVerifier.GetString2(-1144295311)) * (qt * drv(CallerVerifier.GetString2(-1144126548))), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                              st1c.Parameters(CallerVerifier.GetString2(-1142974825)).Value = vata
                              vatc = Math.Round(vata * (vatp / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                              st1c.Parameters(CallerVerifier.GetString2(-1142974879)).Value = vatc
                              limg = Math.Round(vata + vatc, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                              st1c.Parameters(CallerVerifier.GetString2(-1142974862)).Value = limg
                              st1c.Parameters(CallerVerifier.GetString2(-1142974911)).Value = 0
                              st1c.Parameters(CallerVerifier.GetString2(-1142974894)).Value = 0
                              st1c.Parameters(CallerVerifier.GetString2(-1142974938)).Value = 0
                              st1c.Parameters(CallerVerifier.GetString2(-1142974921)).Value = row(CallerVerifier.GetString2(-1143014975))
                              st1c.Parameters(CallerVerifier.GetString2(-1142975289)).Value = drv(CallerVerifier.GetString2(-1144123118))
                              st1c.ExecuteNonQuery()

                              er = st1.ExecuteScalar
                              If er > 0 Then
                              Else
                                 GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157404) & drv(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1142157449), 10000)
                                 trans.Rollback()
                                 Return
                              End If
                           Next

                           If abouc Then
                              ' Written back once per line, holding the number the branid document
                              ' just received.
                              sqlText = CallerVerifier.GetString2(-1144510890) & (vono - 1).ToString & CallerVerifier.GetString2(-1144354543) & branbc.ToString & CallerVerifier.GetString2(-1144100262)
                              st1e.CommandText = sqlText
                              st1e.ExecuteNonQuery()
                           End If

                           sqlText = CallerVerifier.GetString2(-1142156998) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156602) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156702) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156381) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156472) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                           st1e.CommandText = sqlText
                           st1e.ExecuteNonQuery()

                           sqlText = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348912) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                           st1e.CommandText = sqlText
                           st1e.ExecuteNonQuery()

                           sqlText = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & movID.ToString
                           st1e.CommandText = sqlText
                           st1e.ExecuteNonQuery()

                           sqlText = CallerVerifier.GetString2(-1143554914) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                           st1e.CommandText = sqlText
                           st1e.ExecuteNonQuery()

                           sqlText = CallerVerifier.GetString2(-1144299371) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                           st1e.CommandText = sqlText
                           st1e.ExecuteNonQuery()

                           sqlText = CallerVerifier.GetString2(-1144298779) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                           st1e.CommandText = sqlText
                           st1e.ExecuteNonQuery()

                           sqlText = CallerVerifier.GetString2(-1144298497) & movID.ToString & CallerVerifier.GetString2(-1144051193)
                           st1e.CommandText = sqlText
                           st1e.ExecuteNonQuery()

                           If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                              sqlText = CallerVerifier.GetString2(-1144298473) & movID.ToString & CallerVerifier.GetString2(-1144051193)
                              st1e.CommandText = sqlText
                              st1e.ExecuteNonQuery()

                              sqlText = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                              st1e.CommandText = sqlText
                              st1e.ExecuteNonQuery()

                              sqlText = CallerVerifier.GetString2(-1144296986) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                              st1e.CommandText = sqlText
                              st1e.ExecuteNonQuery()
                           End If

                           ' The always-run statement for the branid document, the counterpart of
                           ' the one run for stxID.
                           sqlText = CallerVerifier.GetString2(-1144298284) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                           st1e.CommandText = sqlText
                           st1e.ExecuteNonQuery()
                        Else
                           GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157506) & row(CallerVerifier.GetString2(-1144118778)) & String.Empty, 10000)
                           trans.Rollback()
                           Return
                        End If

                        ' The same six pairings of saleId, stxID and movID as in the SqlClient
                        ' branch, run through st1e.
                        sqlText = CallerVerifier.GetString2(-1143406014) & saleId.ToString & CallerVerifier.GetString2(-1144066343) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1143406014) & saleId.ToString & CallerVerifier.GetString2(-1144066343) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1143406014) & stxID.ToString & CallerVerifier.GetString2(-1144066343) & saleId.ToString & CallerVerifier.GetString2(-1144100262)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1143406014) & stxID.ToString & CallerVerifier.GetString2(-1144066343) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1143406014) & movID.ToString & CallerVerifier.GetString2(-1144066343) & saleId.ToString & CallerVerifier.GetString2(-1144100262)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1143406014) & movID.ToString & CallerVerifier.GetString2(-1144066343) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()

                        lstx.Add(lstg)
                        postedIds.Add(stxID)
                        postedIds.Add(movID)
                     Next

                     ' The commit covers every line of the batch. The messages below appear only
                     ' after it succeeds.
                     trans.Commit()

                     For i As Integer = 0 To lstx.Count - 1
                        GridHelper.ShowAlertWithDelay(lstx(i), 5000)
                     Next

                  Catch ex As Exception
                     ' Loop failures roll back here and return, which also skips the sync step.
                     trans.Rollback()
                     GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1144519290) & ex.Message.ToString, 10000)
                     Return
                  End Try
               Catch ex As Exception
                  trans.Rollback()
                  GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1143555349) & ex.Message.ToString, 10000)
                  Return
               Finally
                  ' The OleDbConnection is closed and every object disposed on every exit, early
                  ' Returns included.
                  con1.Close()
                  con1.Dispose()
                  st1.Dispose()
                  st1 = Nothing
                  st1v.Dispose()
                  st1v = Nothing
                  st1c.Dispose()
                  st1c = Nothing
                  st1e.Dispose()
                  st1e = Nothing
                  trans.Dispose()
                  trans = Nothing
               End Try
            End If

            ' This step runs after the transaction block has ended. A missing setting yields
            ' False, which is never equal to 1, so nothing is sent. postedIds holds the ids of
            ' every pair posted in the batch; with an empty dtB it is empty.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144289295), False) = 1 Then
               ' With OnlineStoreType 1, each posted id goes to RemoteSync.UploadRows. Any other
               ' value sends each id to UpdateQuantityAsync instead. Either way ids go in posting
               ' order, stxID before movID for each line.
               If DatabaseHelper.OnlineStoreType = 1 Then
                  For Each pid As Integer In postedIds
                     RemoteSync.UploadRows(pid, 0, True)
                  Next
               Else
                  For Each pid As Integer In postedIds
                     WooCommerceSync.UpdateQuantityAsync(pid, 0, True, 0)
                  Next
               End If
            End If
         Catch ex As Exception
            ' Errors raised while opening the connection or starting the transaction happen before
            ' the inner Try and land here, as do errors in the sync step. No rollback is attempted
            ' at this level.
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1144346048) & ex.Message.ToString, 10000)
         End Try
      Catch ex As Exception
         ' Catches failures from the loading and checking stage. No transaction has been opened
         ' when it fires.
         GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1143014747) & ex.Message.ToString, 10000)
      End Try
   End Sub

   ''' <summary>
   ''' Writes the whole batch as one pair of documents: a single whid document holding every dtB
   ''' line, then a single branid document holding the matched dtE rows of every line. Gates and
   ''' loading follow SettleSaleBatch, except that dtP gains an extra column. Here the header
   ''' amounts are all 0, each stored number is used once without incrementing, and only stxID and
   ''' movID reach the sync step.
   ''' </summary>
   Public Shared Sub SettleSaleBatchFromRows(ByVal saleId As Integer, ByVal isEnabled As Boolean, ByVal docType As Integer, ByVal docTypes As List(Of Integer), ByVal itemIds As List(Of Integer))
      ' Same early gates as SettleSaleBatch, tested in the same order and before the Try.
      If CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then Return
      If Not isEnabled Then Return
      Try
         If Not docTypes.Contains(docType) Then Return

         Dim ds = GridHelper.JoinIntegerList(itemIds, CallerVerifier.GetString2(-1144066343), False)
         If ds.Length = 0 Then Return

         Dim dtP = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1142147177) & ds & CallerVerifier.GetString2(-1144051193), CallerVerifier.GetString2(-1143949733))
         If dtP Is Nothing Then Return

         dtP.PrimaryKey = {dtP.Columns(CallerVerifier.GetString2(-1142147308))}
         ' Adds a Decimal column to dtP that holds each line's quantity on its product row. The
         ' branid loop multiplies by that column instead of by qt. It is added before any row is
         ' looked up.
         DataAccess.AddDecimalColumn(dtP, CallerVerifier.GetString2(-1142156052), True, String.Empty, 0, -1)
         ' ds is rebuilt from dtP's key column just as in SettleSaleBatch. The column added above
         ' plays no part in it.
         ds = SqlClauseBuilder.ConcatColumnValues(dtP, CallerVerifier.GetString2(-1142147308), CallerVerifier.GetString2(-1144066343))

         ' --------------------------- load head -------------------------------- '
         sqlText = CallerVerifier.GetString2(-1142146843) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144149713), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142146861) & saleId.ToString & CallerVerifier.GetString2(-1144100262)
         ' From here until the writing stage, the loading, checks and number preparation match
         ' SettleSaleBatch step for step.
         Dim dtH As DataTable = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1142146917))
         ' rrw plays the part rowH plays in SettleSaleBatch. A sale with no head row throws here
         ' and is reported by the outer handler.
         Dim rrw = dtH.Rows(0)
         docType = CInt(rrw(CallerVerifier.GetString2(-1144118778)))
         Dim vatk As Integer = rrw(CallerVerifier.GetString2(-1142146922))
         ' Same date and time assembly as SettleSaleBatch: characters 0-1 and 3-4 of the text give
         ' hour and minute, so 09:30 gives 9 h 30 min.
         Dim dateX As New DateTime(CallByName(rrw(CallerVerifier.GetString2(-1144104745)), CallerVerifier.GetString2(-1142146975), CallType.Get), CallByName(rrw(CallerVerifier.GetString2(-1144104745)), CallerVerifier.GetString2(-1142146946), CallType.Get), CallByName(rrw(CallerVerifier.GetString2(-1144104745)), CallerVerifier.GetString2(-1142146998), CallType.Get), CInt(rrw(CallerVerifier.GetString2(-1144118301)).ToString.Substring(0, 2)), CInt(rrw(CallerVerifier.GetString2(-1144118301)).ToString.Substring(3, 2)), 0)
         ' One minute earlier, as before, so 09:30 becomes 09:29 and a midnight sale moves to the
         ' previous date.
         Dim dateXoff = dateX.AddMinutes(-1)
         Dim offtime = dateXoff.Hour.ToString.PadLeft(2, "0"c) & CallerVerifier.GetString2(-1144069676) & dateXoff.Minute.ToString.PadLeft(2, "0"c)

         '--------------------------- load data -------------------------------- '
         sqlText = CallerVerifier.GetString2(-1142147008) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144791252), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142147014) & ds & CallerVerifier.GetString2(-1142146752) & CStr(saleId) & CallerVerifier.GetString2(-1144100262)
         ' dtB again holds the sale lines. Here every row becomes a line of the one shared whid
         ' document.
         Dim dtB As DataTable = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1142146766))
         If dtB Is Nothing Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142146790), 10000)
            Return
         End If

         sqlText = CallerVerifier.GetString2(-1142146403) & ds & CallerVerifier.GetString2(-1144051193)
         ' dtE supplies the rows written under the single branid document, gathered line by line.
         Dim dtE = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1142146161))
         If dtE Is Nothing Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142146147), 10000)
            Return
         End If

         Dim uid As Integer = 0
         Dim typeid As Integer = 0
         Dim whid As Integer = 0
         Dim branid As Integer = 0

         sqlText = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142145796), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142145832) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142145857), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142145912) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142145901), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142145949)

         ' Same provider choice and three-column read as SettleSaleBatch. The ids stay 0 when
         ' nothing is returned.
         If DataAccess.IsDirty Then
            Dim dr As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlText, False)
            If dr.HasRows Then
               dr.Read()
               uid = CInt(dr(CallerVerifier.GetString2(-1142145962)))
               whid = CInt(dr(CallerVerifier.GetString2(-1142145997)))
               branid = CInt(dr(CallerVerifier.GetString2(-1142146035)))
            End If
            dr.Close()
            dr = Nothing
         Else
            Dim dr1 As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sqlText, False)
            If dr1.HasRows Then
               dr1.Read()
               uid = CInt(dr1(CallerVerifier.GetString2(-1142145962)))
               whid = CInt(dr1(CallerVerifier.GetString2(-1142145997)))
               branid = CInt(dr1(CallerVerifier.GetString2(-1142146035)))
            End If
            dr1.Close()
            dr1 = Nothing
         End If

         '-------------------- check ----------------------------- '
         Dim typen As Integer = 0
         Dim typec As String = String.Empty
         ' As before, uid is checked before the product query that depends on it.
         If uid = 0 Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142146018), 10000)
            Return
         End If

         '----------------------------------- load prod prop ---------------------------------'
         sqlText = CallerVerifier.GetString2(-1144255011) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144921618), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143073595) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143562035), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143562032) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144293758), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142145335) & uid.ToString & CallerVerifier.GetString2(-1144100262)
         ' dtPro is loaded and keyed as in SettleSaleBatch. typeid and typen are read from it for
         ' uid.
         Dim dtPro As DataTable = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1144214960))
         dtPro.PrimaryKey = {dtPro.Columns(CallerVerifier.GetString2(-1144101327))}
         typeid = SqlClauseBuilder.FindIntValueByKey(dtPro, CallerVerifier.GetString2(-1143562035), CStr(uid))
         If typeid = 0 Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142145349), 10000)
            Return
         End If

         ' Same typen-to-column mapping as SettleSaleBatch, with MainMenuHelper.EditionName for
         ' any value other than 1, 2 or 3.
         typen = SqlClauseBuilder.FindIntValueByKey(dtPro, CallerVerifier.GetString2(-1142995972), CStr(uid))
         If typen = 1 Then
            typec = CallerVerifier.GetString2(-1144125052)
         ElseIf typen = 2 Then
            typec = CallerVerifier.GetString2(-1144293521)
         ElseIf typen = 3 Then
            typec = CallerVerifier.GetString2(-1144293512)
         Else
            typec = MainMenuHelper.EditionName
         End If

         If whid = 0 Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142145206), 10000)
            Return
         End If

         If branid = 0 Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142161153), 10000)
            Return
         End If

         ' ------------------------------------ settings ------------------------------------- '
         Dim prtype As Integer = 0
         ' Same rule for prtype: vatk when positive, else the parsed setting when non-empty, else
         ' 0, which is sent as NULL.
         If vatk > 0 Then
            prtype = vatk
         Else
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty).ToString.Length > 0 Then
               prtype = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), DBNull.Value)))
            End If
         End If

         ' --------------------------- load vat table ------------------------------------ '
         sqlText = CallerVerifier.GetString2(-1142161306)
         ' dtSM is loaded and keyed exactly as in SettleSaleBatch.
         Dim dtSM As DataTable = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1144031639))
         dtSM.PrimaryKey = {dtSM.Columns(CallerVerifier.GetString2(-1144101327))}

         ' --------------------------- load branches ------------------------------------ '
         sqlText = CallerVerifier.GetString2(-1143561795) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143344988), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143561833) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144104207), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1142161322) & whid.ToString & CallerVerifier.GetString2(-1144066343) & branid.ToString & CallerVerifier.GetString2(-1144051193)
         ' dt is limited to the rows for whid and branid, as in SettleSaleBatch.
         Dim dt As DataTable = DataAccess2.FillDataTable(sqlText, CallerVerifier.GetString2(-1143561495))
         dt.PrimaryKey = {dt.Columns(CallerVerifier.GetString2(-1144101327))}

         '--------------------------- start ------------------------------------ '
         Dim voctimes As Integer = 0
         ' The whid row must exist before any number is prepared.
         Dim row As DataRow = dt.Rows.Find(whid)
         If row Is Nothing Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142160932) & whid, 10000)
            Return
         End If

         ' sellbran falls back to whid when the row's value is 0, as in SettleSaleBatch.
         Dim sellbran As Integer = CInt(row(CallerVerifier.GetString2(-1143344988)))
         If sellbran = 0 Then sellbran = whid
         sqlText = CallerVerifier.GetString2(-1144509307) & sellbran.ToString & CallerVerifier.GetString2(-1144100262)
         Dim starbr As String = DataAccess2.ExecuteScalarString(sqlText)
         sqlText = CallerVerifier.GetString2(-1144511328) & sellbran.ToString & CallerVerifier.GetString2(-1144100262)
         Dim har As Boolean = DataAccess2.ExecuteScalarBool(sqlText)
         If har Then
            sqlText = CallerVerifier.GetString2(-1144511385) & sellbran.ToString & CallerVerifier.GetString2(-1144100262)
            ' voctimes becomes the stored number plus one and is never incremented again in this
            ' method, so the single whid document takes that number. A stored 41 gives 42.
            voctimes = DataAccess2.ExecuteScalarInt(sqlText)
            voctimes += 1
         End If

         Dim vono As Integer = 0
         ' The branid row must exist too. Its alert names branid.
         row = dt.Rows.Find(branid)
         If row Is Nothing Then
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142161103) & branid, 10000)
            Return
         End If

         Dim branbc As Integer = CInt(row(CallerVerifier.GetString2(-1143344988)))
         If branbc = 0 Then branbc = branid
         sqlText = CallerVerifier.GetString2(-1144509307) & branbc.ToString & CallerVerifier.GetString2(-1144100262)
         Dim starbc As String = DataAccess2.ExecuteScalarString(sqlText)
         sqlText = CallerVerifier.GetString2(-1144511328) & branbc.ToString & CallerVerifier.GetString2(-1144100262)
         Dim abouc As Boolean = DataAccess2.ExecuteScalarBool(sqlText)
         If abouc Then
            sqlText = CallerVerifier.GetString2(-1144511385) & branbc.ToString & CallerVerifier.GetString2(-1144100262)
            ' vono likewise becomes the stored number plus one for the single branid document, so
            ' a stored 7 gives 8.
            vono = DataAccess2.ExecuteScalarInt(sqlText)
            vono += 1
         End If

         '--------------------------------------------- loop ------------------------------------------ '
         Dim dv As DataView = dtE.DefaultView
         ' lstx ends with exactly one entry in this method, because the whole batch shares one
         ' message.
         Dim lstx As New List(Of String)
         Dim lstg As String = String.Empty
         Dim qt As Decimal = 1
         ' stxID and movID hold the ids of the single pair. They are also the only ids the sync
         ' step sends after the transaction.
         Dim stxID As Integer = 0
         Dim movID As Integer = 0

         Try
            ' vato and dino are fetched once and bound to both headers.
            Dim vato As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355584))
            Dim dino As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))

            Dim vatp As Decimal
            Dim vata As Decimal = 0
            Dim vatc As Decimal = 0
            Dim limg As Decimal = 0

            Dim rowG As DataRow
            Dim rowV As DataRow
            Dim wid As Integer
            Dim er As Integer

            ' Same provider split as SettleSaleBatch. Both branches write one header, all lines,
            ' follow-ups, the second header, its lines, follow-ups and the pairings.
            If DataAccess.IsDirty Then
               Dim myConn As New SqlConnection(DataAccess.ConnectionString)
               Dim st As New SqlCommand
               Dim stv As New SqlCommand
               Dim stc As New SqlCommand

               If myConn.State = ConnectionState.Closed Then myConn.Open()
               ' As before, every command joins the one transaction so that everything below
               ' commits or rolls back together.
               Dim trans = myConn.BeginTransaction()
               st.Connection = myConn
               st.Transaction = trans
               stv.Connection = myConn
               stv.Transaction = trans
               stc.Connection = myConn
               stc.Transaction = trans

               Try
                  ' Same 20-parameter header statement as SettleSaleBatch, prepared once and bound
                  ' twice, first for whid and then for branid.
                  sqlText = CallerVerifier.GetString2(-1142160752)
                  st.CommandText = sqlText
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975591), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975558), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975605), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975634), SqlDbType.VarChar, 8)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975623), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1144386506), SqlDbType.Date)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975672), SqlDbType.VarChar, 5)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975675), SqlDbType.VarChar, 50)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975704), SqlDbType.VarChar, 50)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975694), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975718), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142975723), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160138), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160165), SqlDbType.Int)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160209), SqlDbType.Real)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160197), SqlDbType.Real)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160245), SqlDbType.Real)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160227), SqlDbType.Real)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160286), SqlDbType.Real)
                  st.Parameters.Add(CallerVerifier.GetString2(-1142160310), SqlDbType.Real)

                  sqlText = CallerVerifier.GetString2(-1142160301)
                  stv.CommandText = sqlText
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142975214), SqlDbType.Int)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974751), SqlDbType.Int)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974724), SqlDbType.VarChar, 200)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974781), SqlDbType.Int)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974765), SqlDbType.Decimal, 5, 2)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974808), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974792), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974835), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974825), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974879), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974862), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974911), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974894), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974938), SqlDbType.Real)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142974921), SqlDbType.Bit)
                  stv.Parameters.Add(CallerVerifier.GetString2(-1142975289), SqlDbType.VarChar, 200)

                  Try
                     ' The message is started once with the whid document's number and extended by
                     ' every line's text, so the whole batch appears as one message.
                     lstg = CallerVerifier.GetString2(-1142159729) & voctimes.ToString

                     ' row points at the whid row for the header and for the Bit value of every
                     ' line in the first loop.
                     row = dt.Rows.Find(whid)

                     st.Parameters(CallerVerifier.GetString2(-1142975591)).Value = whid
                     st.Parameters(CallerVerifier.GetString2(-1142975558)).Value = uid
                     st.Parameters(CallerVerifier.GetString2(-1142975605)).Value = typeid
                     st.Parameters(CallerVerifier.GetString2(-1142975634)).Value = starbr
                     ' voctimes is bound without being incremented, since only one whid document
                     ' is created.
                     st.Parameters(CallerVerifier.GetString2(-1142975623)).Value = voctimes
                     st.Parameters(CallerVerifier.GetString2(-1144386506)).Value = Convert.ToDateTime(dateXoff)
                     st.Parameters(CallerVerifier.GetString2(-1142975672)).Value = offtime
                     st.Parameters(CallerVerifier.GetString2(-1142975675)).Value = vato
                     st.Parameters(CallerVerifier.GetString2(-1142975704)).Value = dino
                     st.Parameters(CallerVerifier.GetString2(-1142975694)).Value = row(CallerVerifier.GetString2(-1144853197))
                     st.Parameters(CallerVerifier.GetString2(-1142975718)).Value = IIf(prtype = 0, DBNull.Value, prtype)
                     st.Parameters(CallerVerifier.GetString2(-1142975723)).Value = DBNull.Value

                     ' The header carries a product key only when the batch has exactly one line.
                     ' With several lines, or none, both key parameters are NULL. A single-line
                     ' batch still fails when its product is not in dtP.
                     If dtB.Rows.Count = 1 Then
                        rowG = dtP.Rows.Find(dtB.Rows(0)(CallerVerifier.GetString2(-1144315611)))
                        If rowG Is Nothing Then
                           GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142160110) & dtB.Rows(0)(CallerVerifier.GetString2(-1144123753)), 10000)
                           trans.Rollback()
                           Return
                        End If
                        st.Parameters(CallerVerifier.GetString2(-1142160138)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                        st.Parameters(CallerVerifier.GetString2(-1142160165)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                     Else
                        st.Parameters(CallerVerifier.GetString2(-1142160138)).Value = DBNull.Value
                        st.Parameters(CallerVerifier.GetString2(-1142160165)).Value = DBNull.Value
                     End If

                     ' All six header amounts are 0 here, unlike the per-line headers of
                     ' SettleSaleBatch, which carry qt-scaled product values.
                     st.Parameters(CallerVerifier.GetString2(-1142160209)).Value = 0
                     st.Parameters(CallerVerifier.GetString2(-1142160197)).Value = 0
                     st.Parameters(CallerVerifier.GetString2(-1142160245)).Value = 0
                     st.Parameters(CallerVerifier.GetString2(-1142160227)).Value = 0
                     st.Parameters(CallerVerifier.GetString2(-1142160286)).Value = 0
                     st.Parameters(CallerVerifier.GetString2(-1142160310)).Value = 0

                     ' A header id of 0 or less rolls back before any line is written. Otherwise
                     ' every dtB line is written under this one stxID.
                     stxID = st.ExecuteScalar
                     If stxID > 0 Then
                        ' With an empty dtB the loop does nothing, yet the whid header, the branid
                        ' header and all follow-ups are still written and committed.
                        For Each rw As DataRow In dtB.Rows
                           rowG = dtP.Rows.Find(rw(CallerVerifier.GetString2(-1144315611)))
                           If rowG Is Nothing Then
                              GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142160110) & rw(CallerVerifier.GetString2(-1144123753)), 10000)
                              trans.Rollback()
                              Return
                           End If
                           ' qt is this line's quantity, used once for the value stored on rowG
                           ' below.
                           qt = rw(CallerVerifier.GetString2(-1144126548)) / 1
                           ' BeginEdit and EndEdit wrap the store on an in-memory row; nothing in
                           ' this method saves dtP back to the database.
                           rowG.BeginEdit()
                           ' Stores this line's quantity on its product row so the second loop can
                           ' read it back at 1370. When two sale lines share a product, the second
                           ' loop stores each line's own quantity again before reading it.
                           rowG(CallerVerifier.GetString2(-1142156052)) = qt
                           rowG.EndEdit()
                           ' wid is set from the line's product column; here it is used only for
                           ' the line's id parameter.
                           wid = CInt(rw(CallerVerifier.GetString2(-1144315611)))
                           ' The rate row is looked up in dtSM by the line's column. A miss
                           ' cancels the whole batch.
                           rowV = dtSM.Rows.Find(rw(CallerVerifier.GetString2(-1143998369)))
                           If rowV Is Nothing Then
                              GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1143559744) & rw(CallerVerifier.GetString2(-1143998369)), 10000)
                              trans.Rollback()
                              Return
                           End If
                           ' Same choice as SettleSaleBatch: for typen 0 both branches read the
                           ' MainMenuHelper.EditionName column.
                           If typen = 0 Then
                              vatp = CDec(rowV(MainMenuHelper.EditionName))
                           Else
                              vatp = CDec(rowV(typec))
                           End If

                           ' Every line of the batch is written under the one stxID.
                           stv.Parameters(CallerVerifier.GetString2(-1142975214)).Value = stxID
                           stv.Parameters(CallerVerifier.GetString2(-1142974751)).Value = wid
                           ' lstg grows by one separator and line text per line, so a three-line
                           ' batch shows one message with the number and three texts.
                           lstg += CallerVerifier.GetString2(-1144104199) & rw(CallerVerifier.GetString2(-1144123753))
                           stv.Parameters(CallerVerifier.GetString2(-1142974724)).Value = rw(CallerVerifier.GetString2(-1144123753))
                           stv.Parameters(CallerVerifier.GetString2(-1142974781)).Value = rw(CallerVerifier.GetString2(-1144233979))
                           stv.Parameters(CallerVerifier.GetString2(-1142974765)).Value = vatp
                           stv.Parameters(CallerVerifier.GetString2(-1142974808)).Value = rw(CallerVerifier.GetString2(-1144126548))
                           stv.Parameters(CallerVerifier.GetString2(-1142974792)).Value = rw(CallerVerifier.GetString2(-1144232832))
                           stv.Parameters(CallerVerifier.GetString2(-1142974835)).Value = rw(CallerVerifier.GetString2(-1144232832)) + (rw(CallerVerifier.GetString2(-1144232832)) * (vatp / 100))
                           ' Same line figures as SettleSaleBatch. For 8.00 times 2 with vatp 13
                           ' at two digits, vata is 16.00, vatc is 2.08 and limg is 18.08.
                           vata = Math.Round(rw(CallerVerifier.GetString2(-1144232832)) * rw(CallerVerifier.GetString2(-1144126548)), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                           stv.Parameters(CallerVerifier.GetString2(-1142974825)).Value = vata
                           vatc = Math.Round(vata * (vatp / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                           stv.Parameters(CallerVerifier.GetString2(-1142974879)).Value = vatc
                           limg = Math.Round(vata + vatc, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                           stv.Parameters(CallerVerifier.GetString2(-1142974862)).Value = limg
                           stv.Parameters(CallerVerifier.GetString2(-1142974911)).Value = 0
                           stv.Parameters(CallerVerifier.GetString2(-1142974894)).Value = 0
                           stv.Parameters(CallerVerifier.GetString2(-1142974938)).Value = 0
                           ' row is still the whid row here, because the branid lookup happens
                           ' only after this loop.
                           stv.Parameters(CallerVerifier.GetString2(-1142974921)).Value = row(CallerVerifier.GetString2(-1143014975))
                           stv.Parameters(CallerVerifier.GetString2(-1142975289)).Value = String.Empty

                           ' Any line returning 0 or less rolls back the whole batch, header
                           ' included.
                           er = stv.ExecuteScalar
                           If er > 0 Then
                           Else
                              GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157612) & rw(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1142157745), 10000)
                              trans.Rollback()
                              Return
                           End If
                        Next

                        ' Runs once for the batch rather than once per line.
                        If har Then
                           ' As at 333, the value passed here is the number the single
                           ' document received; this method never increments voctimes.
                           ' With a stored 41, the document gets 42 and 42 is passed here.
                           sqlText = CallerVerifier.GetString2(-1144510890) & voctimes.ToString & CallerVerifier.GetString2(-1144354543) & sellbran.ToString & CallerVerifier.GetString2(-1144100262)
                           stc.CommandText = sqlText
                           stc.ExecuteNonQuery()
                        End If

                        ' The follow-up statements run once, for the single whid document, after
                        ' all of its lines.
                        sqlText = CallerVerifier.GetString2(-1142159811) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159405) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159545) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159179) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159302) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()

                        sqlText = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142158931) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()

                        sqlText = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142158621) & stxID.ToString
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()

                        sqlText = CallerVerifier.GetString2(-1142158361) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1144509953) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1144353112) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()

                        ' Same gate and the same three extra statements as in SettleSaleBatch.
                        If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                           sqlText = CallerVerifier.GetString2(-1144351625) & stxID.ToString & CallerVerifier.GetString2(-1144051193)
                           stc.CommandText = sqlText
                           stc.ExecuteNonQuery()

                           sqlText = CallerVerifier.GetString2(-1143047522) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1143047672) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1142157828) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                           stc.CommandText = sqlText
                           stc.ExecuteNonQuery()

                           sqlText = CallerVerifier.GetString2(-1144350654) & stxID.ToString & CallerVerifier.GetString2(-1144350345) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                           stc.CommandText = sqlText
                           stc.ExecuteNonQuery()
                        End If
                     Else
                        ' Header failure: the alert appends the whid row's column and the batch
                        ' rolls back.
                        GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157772) & row(CallerVerifier.GetString2(-1144118778)) & String.Empty, 10000)
                        trans.Rollback()
                        Return
                     End If

                     '-----mov------
                     row = dt.Rows.Find(branid)

                     ' These bindings use the branid row, found again just above, and branid's own
                     ' number and text.
                     st.Parameters(CallerVerifier.GetString2(-1142975591)).Value = branid
                     st.Parameters(CallerVerifier.GetString2(-1142975558)).Value = uid
                     st.Parameters(CallerVerifier.GetString2(-1142975605)).Value = typeid
                     st.Parameters(CallerVerifier.GetString2(-1142975634)).Value = starbc
                     ' vono is bound without being incremented, since only one branid document is
                     ' created.
                     st.Parameters(CallerVerifier.GetString2(-1142975623)).Value = vono
                     st.Parameters(CallerVerifier.GetString2(-1144386506)).Value = Convert.ToDateTime(dateXoff)
                     st.Parameters(CallerVerifier.GetString2(-1142975672)).Value = offtime
                     st.Parameters(CallerVerifier.GetString2(-1142975675)).Value = vato
                     st.Parameters(CallerVerifier.GetString2(-1142975704)).Value = dino
                     st.Parameters(CallerVerifier.GetString2(-1142975694)).Value = row(CallerVerifier.GetString2(-1144853197))
                     st.Parameters(CallerVerifier.GetString2(-1142975718)).Value = IIf(prtype = 0, DBNull.Value, prtype)
                     st.Parameters(CallerVerifier.GetString2(-1142975723)).Value = DBNull.Value

                     ' The same one-line rule for the product key applies to the branid header.
                     If dtB.Rows.Count = 1 Then
                        rowG = dtP.Rows.Find(dtB.Rows(0)(CallerVerifier.GetString2(-1144315611)))
                        If rowG Is Nothing Then
                           GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142160110) & dtB.Rows(0)(CallerVerifier.GetString2(-1144123753)), 10000)
                           trans.Rollback()
                           Return
                        End If
                        st.Parameters(CallerVerifier.GetString2(-1142160138)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                        st.Parameters(CallerVerifier.GetString2(-1142160165)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                     Else
                        st.Parameters(CallerVerifier.GetString2(-1142160138)).Value = DBNull.Value
                        st.Parameters(CallerVerifier.GetString2(-1142160165)).Value = DBNull.Value
                     End If

                     ' The branid header's amounts are all 0 too.
                     st.Parameters(CallerVerifier.GetString2(-1142160209)).Value = 0
                     st.Parameters(CallerVerifier.GetString2(-1142160197)).Value = 0
                     st.Parameters(CallerVerifier.GetString2(-1142160245)).Value = 0
                     st.Parameters(CallerVerifier.GetString2(-1142160227)).Value = 0
                     st.Parameters(CallerVerifier.GetString2(-1142160286)).Value = 0
                     st.Parameters(CallerVerifier.GetString2(-1142160310)).Value = 0

                     ' movID comes from the header insert. A value of 0 or less rolls back,
                     ' undoing the whid document as well.
                     movID = st.ExecuteScalar
                     If movID > 0 Then
                        ' dtE rows are gathered per line, so a product that appears on two lines
                        ' contributes its dtE rows twice, each time scaled by that line's own
                        ' quantity.
                        For Each rw As DataRow In dtB.Rows
                           rowG = dtP.Rows.Find(rw(CallerVerifier.GetString2(-1144315611)))
                           If rowG Is Nothing Then
                              GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142160110) & rw(CallerVerifier.GetString2(-1144123753)), 10000)
                              trans.Rollback()
                              Return
                           End If
                           ' wid is set from the line again because the inner loop below
                           ' overwrites it with each dtE row's id.
                           wid = CInt(rw(CallerVerifier.GetString2(-1144315611)))
                           rowG(CallerVerifier.GetString2(-1142156052)) = rw(CallerVerifier.GetString2(-1144126548)) / 1
                           ' The filter selects this line's dtE rows by wid. A line with no
                           ' matching rows adds nothing to the branid document.
                           dv.RowFilter = CallerVerifier.GetString2(-1142157353) & wid & CallerVerifier.GetString2(-1144100262)
                           For Each drv As DataRowView In dv
                              ' wid now holds the dtE row's own id. The filter stays as built,
                              ' because it is already text.
                              wid = CInt(drv(CallerVerifier.GetString2(-1144853677)))
                              stv.Parameters(CallerVerifier.GetString2(-1142975214)).Value = movID
                              stv.Parameters(CallerVerifier.GetString2(-1142974751)).Value = wid
                              stv.Parameters(CallerVerifier.GetString2(-1142974724)).Value = drv(CallerVerifier.GetString2(-1144123753))
                              stv.Parameters(CallerVerifier.GetString2(-1142974781)).Value = drv(CallerVerifier.GetString2(-1144212466))
                              vatp = CDec(drv(CallerVerifier.GetString2(-1144125052)))
                              stv.Parameters(CallerVerifier.GetString2(-1142974765)).Value = drv(CallerVerifier.GetString2(-1144125052))
                              ' The dtE quantity is scaled by the value just stored on rowG, which
                              ' equals this line's quantity. A stored 2.5 and a row value of 4
                              ' give 10.
                              stv.Parameters(CallerVerifier.GetString2(-1142974808)).Value = rowG(CallerVerifier.GetString2(-1142156052)) * drv(CallerVerifier.GetString2(-1144126548))
                              stv.Parameters(CallerVerifier.GetString2(-1142974792)).Value = drv(CallerVerifier.GetString2(-1144295311))
                              stv.Parameters(CallerVerifier.GetString2(-1142974835)).Value = drv(CallerVerifier.GetString2(-1144295311)) + (drv(CallerVerifier.GetString2(-1144295311)) * (vatp / 100))
                              ' With a dtE value of 0.80 and that scaled 10, vata is 8.00. With
                              ' vatp 6, vatc is 0.48 and limg is 8.48.
                              vata = Math.Round(drv(CallerVerifier.GetString2(-1144295311)) * (rowG(CallerVerifier.GetString2(-1142156052)) * drv(CallerVerifier.GetString2(-1144126548))), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                              stv.Parameters(CallerVerifier.GetString2(-1142974825)).Value = vata
                              vatc = Math.Round(vata * (vatp / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                              stv.Parameters(CallerVerifier.GetString2(-1142974879)).Value = vatc
                              limg = Math.Round(vata + vatc, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                              stv.Parameters(CallerVerifier.GetString2(-1142974862)).Value = limg
                              stv.Parameters(CallerVerifier.GetString2(-1142974911)).Value = 0
                              stv.Parameters(CallerVerifier.GetString2(-1142974894)).Value = 0
                              stv.Parameters(CallerVerifier.GetString2(-1142974938)).Value = 0
                              ' row still points at the branid row for the Bit value of every line
                              ' under movID.
                              stv.Parameters(CallerVerifier.GetString2(-1142974921)).Value = row(CallerVerifier.GetString2(-1143014975))
                              stv.Parameters(CallerVerifier.GetString2(-1142975289)).Value = drv(CallerVerifier.GetString2(-1144123118))

                              ' Any failed dtE line rolls back both documents of the batch.
                              er = stv.ExecuteScalar
                              If er > 0 Then
                              Else
                                 GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157404) & drv(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1142157449), 10000)
                                 trans.Rollback()
                                 Return
                              End If
                           Next
                        Next

                        ' vono is written back unchanged because it was never incremented. It
                        ' equals the number the branid document received, 8 when 7 was stored.
                        If abouc Then
                           sqlText = CallerVerifier.GetString2(-1144510890) & vono.ToString & CallerVerifier.GetString2(-1144354543) & branbc.ToString & CallerVerifier.GetString2(-1144100262)
                           stc.CommandText = sqlText
                           stc.ExecuteNonQuery()
                        End If

                        ' The follow-up statements run once for the single branid document.
                        sqlText = CallerVerifier.GetString2(-1142159811) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159405) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159545) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159179) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142159302) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()

                        sqlText = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142158931) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144510646) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()

                        sqlText = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142158621) & movID.ToString
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()

                        sqlText = CallerVerifier.GetString2(-1142158361) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1144509953) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()
                        sqlText = CallerVerifier.GetString2(-1144353112) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                        stc.CommandText = sqlText
                        stc.ExecuteNonQuery()

                        ' Same gate as for the whid document.
                        If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                           sqlText = CallerVerifier.GetString2(-1144351625) & movID.ToString & CallerVerifier.GetString2(-1144051193)
                           stc.CommandText = sqlText
                           stc.ExecuteNonQuery()

                           sqlText = CallerVerifier.GetString2(-1143047522) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1143047672) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1142157828) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                           stc.CommandText = sqlText
                           stc.ExecuteNonQuery()

                           sqlText = CallerVerifier.GetString2(-1144350654) & movID.ToString & CallerVerifier.GetString2(-1144350345) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                           stc.CommandText = sqlText
                           stc.ExecuteNonQuery()
                        End If
                     Else
                        ' Header failure for branid: the alert uses the branid row's column, and
                        ' the rollback also removes the whid document.
                        GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157506) & row(CallerVerifier.GetString2(-1144118778)) & String.Empty, 10000)
                        trans.Rollback()
                        Return
                     End If

                     ' The same six pairings as SettleSaleBatch, run once for the single pair.
                     sqlText = CallerVerifier.GetString2(-1143406014) & saleId.ToString & CallerVerifier.GetString2(-1144066343) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                     stc.CommandText = sqlText
                     stc.ExecuteNonQuery()
                     sqlText = CallerVerifier.GetString2(-1143406014) & saleId.ToString & CallerVerifier.GetString2(-1144066343) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                     stc.CommandText = sqlText
                     stc.ExecuteNonQuery()
                     sqlText = CallerVerifier.GetString2(-1143406014) & stxID.ToString & CallerVerifier.GetString2(-1144066343) & saleId.ToString & CallerVerifier.GetString2(-1144100262)
                     stc.CommandText = sqlText
                     stc.ExecuteNonQuery()
                     sqlText = CallerVerifier.GetString2(-1143406014) & stxID.ToString & CallerVerifier.GetString2(-1144066343) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                     stc.CommandText = sqlText
                     stc.ExecuteNonQuery()
                     sqlText = CallerVerifier.GetString2(-1143406014) & movID.ToString & CallerVerifier.GetString2(-1144066343) & saleId.ToString & CallerVerifier.GetString2(-1144100262)
                     stc.CommandText = sqlText
                     stc.ExecuteNonQuery()
                     sqlText = CallerVerifier.GetString2(-1143406014) & movID.ToString & CallerVerifier.GetString2(-1144066343) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                     stc.CommandText = sqlText
                     stc.ExecuteNonQuery()

                     ' Exactly one message is added. The single commit then covers both documents,
                     ' all their lines and every follow-up statement.
                     lstx.Add(lstg)
                     trans.Commit()

                     ' Shows the one message, only after the commit has succeeded.
                     For i As Integer = 0 To lstx.Count - 1
                        GridHelper.ShowAlertWithDelay(lstx(i), 5000)
                     Next

                  Catch ex As Exception
                     ' Any failure after the header statements were prepared rolls back and
                     ' returns, so stxID and movID are not synced.
                     trans.Rollback()
                     GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1144519290) & ex.Message.ToString, 10000)
                     Return
                  End Try
               Catch ex As Exception
                  ' Errors while preparing commands and parameters roll back here.
                  trans.Rollback()
                  GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1143555349) & ex.Message.ToString, 10000)
                  Return
               Finally
                  ' Closes and disposes on every exit, early Returns included.
                  myConn.Close()
                  myConn.Dispose()
                  st.Dispose()
                  st = Nothing
                  stv.Dispose()
                  stv = Nothing
                  stc.Dispose()
                  stc = Nothing
                  trans.Dispose()
                  trans = Nothing
               End Try

            Else
               ' OLE DB version of the single-pair write, with the same insert-then-read-back
               ' pattern as in SettleSaleBatch.
               Dim con1 As New OleDb.OleDbConnection(DataAccess2.ConnectionString)
               Dim st1 As New OleDb.OleDbCommand
               Dim st1v As New OleDb.OleDbCommand
               Dim st1c As New OleDb.OleDbCommand
               Dim st1e As New OleDb.OleDbCommand

               ' Every OleDbCommand joins the one transaction before any statement runs.
               If con1.State = ConnectionState.Closed Then con1.Open()
               Dim trans = con1.BeginTransaction()
               st1.Connection = con1
               st1.Transaction = trans
               st1v.Connection = con1
               st1v.Transaction = trans
               st1c.Connection = con1
               st1c.Transaction = trans
               st1e.Connection = con1
               st1e.Transaction = trans

               Try
                  ' st1 keeps its fixed parameterless query and is read after each insert.
                  st1.CommandText = CallerVerifier.GetString2(-1144202308)
                  sqlText = CallerVerifier.GetString2(-1142157089)
                  st1v.CommandText = sqlText
                  ' Parameters bind by position, so this order must match st1v's placeholders,
                  ' exactly as in SettleSaleBatch.
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975591), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975558), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975605), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975634), OleDb.OleDbType.VarChar, 8)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975623), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1144386506), OleDb.OleDbType.Date)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975672), OleDb.OleDbType.VarChar, 5)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975675), OleDb.OleDbType.VarChar, 50)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975704), OleDb.OleDbType.VarChar, 50)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975694), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975718), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142975723), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160138), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160165), OleDb.OleDbType.Integer)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160209), OleDb.OleDbType.Single)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160197), OleDb.OleDbType.Single)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160245), OleDb.OleDbType.Single)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160227), OleDb.OleDbType.Single)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160286), OleDb.OleDbType.Single)
                  st1v.Parameters.Add(CallerVerifier.GetString2(-1142160310), OleDb.OleDbType.Single)

                  sqlText = CallerVerifier.GetString2(-1143555115)
                  st1c.CommandText = sqlText
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142975214), OleDb.OleDbType.Integer)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974751), OleDb.OleDbType.Integer)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974724), OleDb.OleDbType.VarChar, 200)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974781), OleDb.OleDbType.Integer)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974765), OleDb.OleDbType.Decimal, 5, 2)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974808), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974792), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974835), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974825), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974879), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974862), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974911), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974894), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974938), OleDb.OleDbType.Single)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142974921), OleDb.OleDbType.Boolean)
                  st1c.Parameters.Add(CallerVerifier.GetString2(-1142975289), OleDb.OleDbType.VarChar, 200)

                  Try
                     ' One message for the whole batch, started with the whid number.
                     lstg = CallerVerifier.GetString2(-1142159729) & voctimes.ToString

                     row = dt.Rows.Find(whid)

                     st1v.Parameters(CallerVerifier.GetString2(-1142975591)).Value = whid
                     st1v.Parameters(CallerVerifier.GetString2(-1142975558)).Value = uid
                     st1v.Parameters(CallerVerifier.GetString2(-1142975605)).Value = typeid
                     st1v.Parameters(CallerVerifier.GetString2(-1142975634)).Value = starbr
                     st1v.Parameters(CallerVerifier.GetString2(-1142975623)).Value = voctimes
                     st1v.Parameters(CallerVerifier.GetString2(-1144386506)).Value = Convert.ToDateTime(dateXoff)
                     st1v.Parameters(CallerVerifier.GetString2(-1142975672)).Value = offtime
                     st1v.Parameters(CallerVerifier.GetString2(-1142975675)).Value = vato
                     st1v.Parameters(CallerVerifier.GetString2(-1142975704)).Value = dino
                     st1v.Parameters(CallerVerifier.GetString2(-1142975694)).Value = row(CallerVerifier.GetString2(-1144853197))
                     st1v.Parameters(CallerVerifier.GetString2(-1142975718)).Value = IIf(prtype = 0, DBNull.Value, prtype)
                     st1v.Parameters(CallerVerifier.GetString2(-1142975723)).Value = DBNull.Value

                     ' Product key only for a one-line batch, NULL otherwise.
                     If dtB.Rows.Count = 1 Then
                        rowG = dtP.Rows.Find(dtB.Rows(0)(CallerVerifier.GetString2(-1144315611)))
                        If rowG Is Nothing Then
                           GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142160110) & dtB.Rows(0)(CallerVerifier.GetString2(-1144123753)), 10000)
                           trans.Rollback()
                           Return
                        End If
                        st1v.Parameters(CallerVerifier.GetString2(-1142160138)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                        st1v.Parameters(CallerVerifier.GetString2(-1142160165)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                     Else
                        st1v.Parameters(CallerVerifier.GetString2(-1142160138)).Value = DBNull.Value
                        st1v.Parameters(CallerVerifier.GetString2(-1142160165)).Value = DBNull.Value
                     End If

                     st1v.Parameters(CallerVerifier.GetString2(-1142160209)).Value = 0
                     st1v.Parameters(CallerVerifier.GetString2(-1142160197)).Value = 0
                     st1v.Parameters(CallerVerifier.GetString2(-1142160245)).Value = 0
                     st1v.Parameters(CallerVerifier.GetString2(-1142160227)).Value = 0
                     st1v.Parameters(CallerVerifier.GetString2(-1142160286)).Value = 0
                     st1v.Parameters(CallerVerifier.GetString2(-1142160310)).Value = 0
                     ' Inserts the single whid header. Its id is read back on the next line.
                     st1v.ExecuteNonQuery()

                     stxID = st1.ExecuteScalar
                     ' A positive stxID simply falls through to the line loop below, and anything
                     ' else rolls back with the header alert.
                     If stxID > 0 Then
                     Else
                        GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157772) & row(CallerVerifier.GetString2(-1144118778)) & String.Empty, 10000)
                        trans.Rollback()
                        Return
                     End If

                     ' Unlike the SqlClient branch, the line loop comes after the header check
                     ' rather than inside it. The writes still happen in the same order.
                     For Each rw As DataRow In dtB.Rows
                        rowG = dtP.Rows.Find(rw(CallerVerifier.GetString2(-1144315611)))
                        If rowG Is Nothing Then
                           GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142160110) & rw(CallerVerifier.GetString2(-1144123753)), 10000)
                           trans.Rollback()
                           Return
                        End If
                        ' Stores the line's quantity on rowG for the branid loop, as the SqlClient
                        ' branch does.
                        qt = rw(CallerVerifier.GetString2(-1144126548)) / 1
                        rowG.BeginEdit()
                        rowG(CallerVerifier.GetString2(-1142156052)) = qt
                        rowG.EndEdit()
                        wid = CInt(rw(CallerVerifier.GetString2(-1144315611)))
                        rowV = dtSM.Rows.Find(rw(CallerVerifier.GetString2(-1143998369)))
                        If rowV Is Nothing Then
                           GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1143559744) & rw(CallerVerifier.GetString2(-1143998369)), 10000)
                           trans.Rollback()
                           Return
                        End If
                        If typen = 0 Then
                           vatp = CDec(rowV(MainMenuHelper.EditionName))
                        Else
                           vatp = CDec(rowV(typec))
                        End If

                        st1c.Parameters(CallerVerifier.GetString2(-1142975214)).Value = stxID
                        st1c.Parameters(CallerVerifier.GetString2(-1142974751)).Value = wid
                        lstg += CallerVerifier.GetString2(-1144104199) & rw(CallerVerifier.GetString2(-1144123753))
                        st1c.Parameters(CallerVerifier.GetString2(-1142974724)).Value = rw(CallerVerifier.GetString2(-1144123753))
                        st1c.Parameters(CallerVerifier.GetString2(-1142974781)).Value = rw(CallerVerifier.GetString2(-1144233979))
                        st1c.Parameters(CallerVerifier.GetString2(-1142974765)).Value = vatp
                        st1c.Parameters(CallerVerifier.GetString2(-1142974808)).Value = rw(CallerVerifier.GetString2(-1144126548))
                        st1c.Parameters(CallerVerifier.GetString2(-1142974792)).Value = rw(CallerVerifier.GetString2(-1144232832))
                        st1c.Parameters(CallerVerifier.GetString2(-1142974835)).Value = rw(CallerVerifier.GetString2(-1144232832)) + (rw(CallerVerifier.GetString2(-1144232832)) * (vatp / 100))
                        vata = Math.Round(rw(CallerVerifier.GetString2(-1144232832)) * rw(CallerVerifier.GetString2(-1144126548)), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                        st1c.Parameters(CallerVerifier.GetString2(-1142974825)).Value = vata
                        vatc = Math.Round(vata * (vatp / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                        st1c.Parameters(CallerVerifier.GetString2(-1142974879)).Value = vatc
                        limg = Math.Round(vata + vatc, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                        st1c.Parameters(CallerVerifier.GetString2(-1142974862)).Value = limg
                        st1c.Parameters(CallerVerifier.GetString2(-1142974911)).Value = 0
                        st1c.Parameters(CallerVerifier.GetString2(-1142974894)).Value = 0
                        st1c.Parameters(CallerVerifier.GetString2(-1142974938)).Value = 0
                        st1c.Parameters(CallerVerifier.GetString2(-1142974921)).Value = row(CallerVerifier.GetString2(-1143014975))
                        st1c.Parameters(CallerVerifier.GetString2(-1142975289)).Value = String.Empty
                        ' Inserts the line. st1 then reports whether it was written.
                        st1c.ExecuteNonQuery()

                        ' A read-back of 0 or less rolls back the batch.
                        er = st1.ExecuteScalar
                        If er > 0 Then
                        Else
                           GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157612) & rw(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1142157745), 10000)
                           trans.Rollback()
                           Return
                        End If
                     Next

                     If har Then
                        ' The single number is written back as it stands, as in the SqlClient
                        ' branch.
                        sqlText = CallerVerifier.GetString2(-1144510890) & voctimes.ToString & CallerVerifier.GetString2(-1144354543) & sellbran.ToString & CallerVerifier.GetString2(-1144100262)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()
                     End If

                     sqlText = CallerVerifier.GetString2(-1142156998) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156602) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156702) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156381) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156472) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                     st1e.CommandText = sqlText
                     st1e.ExecuteNonQuery()

                     ' This OLE DB follow-up also splices a qualified name, unlike its SqlClient
                     ' counterpart.
                     sqlText = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348912) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                     st1e.CommandText = sqlText
                     st1e.ExecuteNonQuery()

                     sqlText = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & stxID.ToString
                     st1e.CommandText = sqlText
                     st1e.ExecuteNonQuery()

                     sqlText = CallerVerifier.GetString2(-1143554914) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                     st1e.CommandText = sqlText
                     st1e.ExecuteNonQuery()

                     ' Four statements keyed only on stxID, as in the OLE DB branch of
                     ' SettleSaleBatch.
                     sqlText = CallerVerifier.GetString2(-1144299371) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                     st1e.CommandText = sqlText
                     st1e.ExecuteNonQuery()

                     sqlText = CallerVerifier.GetString2(-1144298779) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                     st1e.CommandText = sqlText
                     st1e.ExecuteNonQuery()

                     sqlText = CallerVerifier.GetString2(-1144298497) & stxID.ToString & CallerVerifier.GetString2(-1144051193)
                     st1e.CommandText = sqlText
                     st1e.ExecuteNonQuery()

                     If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                        sqlText = CallerVerifier.GetString2(-1144298473) & stxID.ToString & CallerVerifier.GetString2(-1144051193)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()

                        sqlText = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()

                        sqlText = CallerVerifier.GetString2(-1144296986) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()
                     End If

                     ' The always-run statement for the whid document, outside the gate.
                     sqlText = CallerVerifier.GetString2(-1144298284) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                     st1e.CommandText = sqlText
                     st1e.ExecuteNonQuery()

                     '-----mov------
                     row = dt.Rows.Find(branid)

                     ' Binds the branid header from the branid row just found again.
                     st1v.Parameters(CallerVerifier.GetString2(-1142975591)).Value = branid
                     st1v.Parameters(CallerVerifier.GetString2(-1142975558)).Value = uid
                     st1v.Parameters(CallerVerifier.GetString2(-1142975605)).Value = typeid
                     st1v.Parameters(CallerVerifier.GetString2(-1142975634)).Value = starbc
                     ' vono is bound once and not incremented.
                     st1v.Parameters(CallerVerifier.GetString2(-1142975623)).Value = vono
                     st1v.Parameters(CallerVerifier.GetString2(-1144386506)).Value = Convert.ToDateTime(dateXoff)
                     st1v.Parameters(CallerVerifier.GetString2(-1142975672)).Value = offtime
                     st1v.Parameters(CallerVerifier.GetString2(-1142975675)).Value = vato
                     st1v.Parameters(CallerVerifier.GetString2(-1142975704)).Value = dino
                     st1v.Parameters(CallerVerifier.GetString2(-1142975694)).Value = row(CallerVerifier.GetString2(-1144853197))
                     st1v.Parameters(CallerVerifier.GetString2(-1142975718)).Value = IIf(prtype = 0, DBNull.Value, prtype)
                     st1v.Parameters(CallerVerifier.GetString2(-1142975723)).Value = DBNull.Value

                     If dtB.Rows.Count = 1 Then
                        rowG = dtP.Rows.Find(dtB.Rows(0)(CallerVerifier.GetString2(-1144315611)))
                        If rowG Is Nothing Then
                           GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142160110) & dtB.Rows(0)(CallerVerifier.GetString2(-1144123753)), 10000)
                           trans.Rollback()
                           Return
                        End If
                        st1v.Parameters(CallerVerifier.GetString2(-1142160138)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                        st1v.Parameters(CallerVerifier.GetString2(-1142160165)).Value = rowG(CallerVerifier.GetString2(-1144101327))
                     Else
                        st1v.Parameters(CallerVerifier.GetString2(-1142160138)).Value = DBNull.Value
                        st1v.Parameters(CallerVerifier.GetString2(-1142160165)).Value = DBNull.Value
                     End If

                     st1v.Parameters(CallerVerifier.GetString2(-1142160209)).Value = 0
                     st1v.Parameters(CallerVerifier.GetString2(-1142160197)).Value = 0
                     st1v.Parameters(CallerVerifier.GetString2(-1142160245)).Value = 0
                     st1v.Parameters(CallerVerifier.GetString2(-1142160227)).Value = 0
                     st1v.Parameters(CallerVerifier.GetString2(-1142160286)).Value = 0
                     st1v.Parameters(CallerVerifier.GetString2(-1142160310)).Value = 0
                     ' Inserts the branid header. st1 reads its id back next.
                     st1v.ExecuteNonQuery()

                     ' movID comes from the fixed read-back query, and a result of 0 or less rolls
                     ' back.
                     movID = st1.ExecuteScalar
                     If movID > 0 Then
                        ' As in the SqlClient branch, dtE rows are gathered per line, and repeated
                        ' products repeat their rows.
                        For Each rw As DataRow In dtB.Rows
                           rowG = dtP.Rows.Find(rw(CallerVerifier.GetString2(-1144315611)))
                           If rowG Is Nothing Then
                              GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142160110) & rw(CallerVerifier.GetString2(-1144123753)), 10000)
                              trans.Rollback()
                              Return
                           End If
                           wid = CInt(rw(CallerVerifier.GetString2(-1144315611)))
                           ' Stores this line's quantity again, so the multiplication below uses
                           ' it even when another line shares the product.
                           rowG(CallerVerifier.GetString2(-1142156052)) = rw(CallerVerifier.GetString2(-1144126548)) / 1
                           dv.RowFilter = CallerVerifier.GetString2(-1142157353) & wid & CallerVerifier.GetString2(-1144100262)
                           For Each drv As DataRowView In dv
                              wid = CInt(drv(CallerVerifier.GetString2(-1144853677)))
                              st1c.Parameters(CallerVerifier.GetString2(-1142975214)).Value = movID
                              st1c.Parameters(CallerVerifier.GetString2(-1142974751)).Value = wid
                              st1c.Parameters(CallerVerifier.GetString2(-1142974724)).Value = drv(CallerVerifier.GetString2(-1144123753))
                              st1c.Parameters(CallerVerifier.GetString2(-1142974781)).Value = drv(CallerVerifier.GetString2(-1144212466))
                              vatp = CDec(drv(CallerVerifier.GetString2(-1144125052)))
                              st1c.Parameters(CallerVerifier.GetString2(-1142974765)).Value = drv(CallerVerifier.GetString2(-1144125052))
                              ' The dtE quantity is scaled by the stored line quantity.
                              st1c.Parameters(CallerVerifier.GetString2(-1142974808)).Value = rowG(CallerVerifier.GetString2(-1142156052)) * drv(CallerVerifier.GetString2(-1144126548))
                              st1c.Parameters(CallerVerifier.GetString2(-1142974792)).Value = drv(CallerVerifier.GetString2(-1144295311))
                              st1c.Parameters(CallerVerifier.GetString2(-1142974835)).Value = drv(CallerVerifier.GetString2(-1144295311)) + (drv(CallerVerifier.GetString2(-1144295311)) * (vatp / 100))
                              vata = Math.Round(drv(CallerVerifier.GetString2(-1144295311)) * (rowG(CallerVerifier.GetString2(-1142156052)) * drv(CallerVerifier.GetString2(-1144126548))), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                              st1c.Parameters(CallerVerifier.GetString2(-1142974825)).Value = vata
                              vatc = Math.Round(vata * (vatp / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                              st1c.Parameters(CallerVerifier.GetString2(-1142974879)).Value = vatc
                              limg = Math.Round(vata + vatc, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                              st1c.Parameters(CallerVerifier.GetString2(-1142974862)).Value = limg
                              st1c.Parameters(CallerVerifier.GetString2(-1142974911)).Value = 0
                              st1c.Parameters(CallerVerifier.GetString2(-1142974894)).Value = 0
                              st1c.Parameters(CallerVerifier.GetString2(-1142974938)).Value = 0
                              st1c.Parameters(CallerVerifier.GetString2(-1142974921)).Value = row(CallerVerifier.GetString2(-1143014975))
                              st1c.Parameters(CallerVerifier.GetString2(-1142975289)).Value = drv(CallerVerifier.GetString2(-1144123118))
                              ' Inserts the dtE line. st1 then confirms it.
                              st1c.ExecuteNonQuery()

                              ' A read-back of 0 or less rolls back the whole batch.
                              er = st1.ExecuteScalar
                              If er > 0 Then
                              Else
                                 GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157404) & drv(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1142157449), 10000)
                                 trans.Rollback()
                                 Return
                              End If
                           Next
                        Next

                        If abouc Then
                           ' Writes back the unchanged vono for branbc.
                           sqlText = CallerVerifier.GetString2(-1144510890) & vono.ToString & CallerVerifier.GetString2(-1144354543) & branbc.ToString & CallerVerifier.GetString2(-1144100262)
                           st1e.CommandText = sqlText
                           st1e.ExecuteNonQuery()
                        End If

                        sqlText = CallerVerifier.GetString2(-1142156998) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156602) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156702) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156381) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142156472) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()

                        ' Same extra qualified name as the whid follow-up.
                        sqlText = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348912) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()

                        sqlText = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & movID.ToString
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()

                        sqlText = CallerVerifier.GetString2(-1143554914) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()

                        sqlText = CallerVerifier.GetString2(-1144299371) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()

                        sqlText = CallerVerifier.GetString2(-1144298779) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()

                        sqlText = CallerVerifier.GetString2(-1144298497) & movID.ToString & CallerVerifier.GetString2(-1144051193)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()

                        If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                           sqlText = CallerVerifier.GetString2(-1144298473) & movID.ToString & CallerVerifier.GetString2(-1144051193)
                           st1e.CommandText = sqlText
                           st1e.ExecuteNonQuery()

                           sqlText = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                           st1e.CommandText = sqlText
                           st1e.ExecuteNonQuery()

                           sqlText = CallerVerifier.GetString2(-1144296986) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                           st1e.CommandText = sqlText
                           st1e.ExecuteNonQuery()
                        End If

                        ' The always-run statement for the branid document.
                        sqlText = CallerVerifier.GetString2(-1144298284) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                        st1e.CommandText = sqlText
                        st1e.ExecuteNonQuery()
                     Else
                        GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1142157506) & row(CallerVerifier.GetString2(-1144118778)) & String.Empty, 10000)
                        trans.Rollback()
                        Return
                     End If

                     ' The same six pairings of saleId, stxID and movID.
                     sqlText = CallerVerifier.GetString2(-1143406014) & saleId.ToString & CallerVerifier.GetString2(-1144066343) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                     st1e.CommandText = sqlText
                     st1e.ExecuteNonQuery()
                     sqlText = CallerVerifier.GetString2(-1143406014) & saleId.ToString & CallerVerifier.GetString2(-1144066343) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                     st1e.CommandText = sqlText
                     st1e.ExecuteNonQuery()
                     sqlText = CallerVerifier.GetString2(-1143406014) & stxID.ToString & CallerVerifier.GetString2(-1144066343) & saleId.ToString & CallerVerifier.GetString2(-1144100262)
                     st1e.CommandText = sqlText
                     st1e.ExecuteNonQuery()
                     sqlText = CallerVerifier.GetString2(-1143406014) & stxID.ToString & CallerVerifier.GetString2(-1144066343) & movID.ToString & CallerVerifier.GetString2(-1144100262)
                     st1e.CommandText = sqlText
                     st1e.ExecuteNonQuery()
                     sqlText = CallerVerifier.GetString2(-1143406014) & movID.ToString & CallerVerifier.GetString2(-1144066343) & saleId.ToString & CallerVerifier.GetString2(-1144100262)
                     st1e.CommandText = sqlText
                     st1e.ExecuteNonQuery()
                     sqlText = CallerVerifier.GetString2(-1143406014) & movID.ToString & CallerVerifier.GetString2(-1144066343) & stxID.ToString & CallerVerifier.GetString2(-1144100262)
                     st1e.CommandText = sqlText
                     st1e.ExecuteNonQuery()

                     ' One message, then a single commit for everything written on this
                     ' connection.
                     lstx.Add(lstg)
                     trans.Commit()

                     For i As Integer = 0 To lstx.Count - 1
                        GridHelper.ShowAlertWithDelay(lstx(i), 5000)
                     Next

                  Catch ex As Exception
                     ' Loop failures roll back here and skip the sync step.
                     trans.Rollback()
                     GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1144519290) & ex.Message.ToString, 10000)
                     Return
                  End Try
               Catch ex As Exception
                  trans.Rollback()
                  GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1143555349) & ex.Message.ToString, 10000)
                  Return
               Finally
                  ' Closes and disposes everything on every exit.
                  con1.Close()
                  con1.Dispose()
                  st1.Dispose()
                  st1 = Nothing
                  st1v.Dispose()
                  st1v = Nothing
                  st1c.Dispose()
                  st1c = Nothing
                  st1e.Dispose()
                  st1e = Nothing
                  trans.Dispose()
                  trans = Nothing
               End Try
            End If

            ' Unlike SettleSaleBatch, exactly two ids go to the sync step, the whid document's id
            ' and then the branid document's id, and only after the transaction block finished
            ' without an early Return.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144289295), False) = 1 Then
               ' OnlineStoreType 1 selects RemoteSync.UploadRows, and any other value selects
               ' UpdateQuantityAsync, as in SettleSaleBatch.
               If DatabaseHelper.OnlineStoreType = 1 Then
                  RemoteSync.UploadRows(stxID, 0, True)
                  RemoteSync.UploadRows(movID, 0, True)
               Else
                  WooCommerceSync.UpdateQuantityAsync(stxID, 0, True, 0)
                  WooCommerceSync.UpdateQuantityAsync(movID, 0, True, 0)
               End If
            End If
         Catch ex As Exception
            ' Reports errors from opening the connection, starting the transaction or the sync
            ' calls.
            GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1144346048) & ex.Message.ToString, 10000)
         End Try
      Catch ex As Exception
         ' Reports failures from the loading and checking stage, before any transaction exists.
         GridHelper.ShowDelayedAlert(CallerVerifier.GetString2(-1143014747) & ex.Message.ToString, 10000)
      End Try
   End Sub

End Class
