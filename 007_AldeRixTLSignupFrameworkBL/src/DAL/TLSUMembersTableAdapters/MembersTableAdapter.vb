' Writes one new member record to the database through the adapter's insert command. The Insert
' method takes forty-four column values and copies each into the insert command's parameter at a
' fixed position from 0 to 43, then runs the command. Missing values (a Nothing string or a
' Nullable with no value) become DBNull, so the column is stored as SQL NULL. The method opens the
' insert command's connection only when it is not already open, and closes it afterwards only when
' it found it closed, so callers that manage the connection themselves keep control of it. Option
' Strict Off lets implicit narrowing conversions and late binding compile in this file.
Option Strict Off
Option Explicit On

Namespace DAL.TLSUMembersTableAdapters
    
    Partial Public Class MembersTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' These attributes make the debugger step over Insert and let data-binding tools such as
        ''' ObjectDataSource pick it as this component's default insert method; the True argument to
        ''' DataObjectMethodAttribute is what makes it the default. The return value is the count
        ''' ExecuteNonQuery reports, for example 1 when one row is inserted. Exceptions from
        ''' executing the command reach the caller unchanged, after the Finally block has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal NAME As String, ByVal ADMIN_LOGIN As String, ByVal ADMIN_PASSWORD As String, ByVal ADMIN_PASSWORD_SALT As String, ByVal COMPANY_NAME As String, ByVal ISACTIVE As Global.System.Nullable(Of Boolean), ByVal DB_TYPE As String, ByVal CONNECTION_STRING As String, ByVal SSL As Global.System.Nullable(Of Boolean), ByVal DedicatedServer As Global.System.Nullable(Of Boolean), ByVal Storage As Global.System.Nullable(Of Long), ByVal UserNumber As Global.System.Nullable(Of Integer), ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal email As String, ByVal phone As String, ByVal admin_firstName As String, ByVal admin_lastName As String, ByVal admin_email As String, ByVal subscription_id As String, ByVal currentprice As Global.System.Nullable(Of Integer), ByVal license_id As Global.System.Nullable(Of Long), ByVal trial_startdate As Global.System.Nullable(Of Date), ByVal member_guid As String, ByVal trial_days As Global.System.Nullable(Of Integer), ByVal address As String, ByVal Account_Type As Global.System.Nullable(Of Integer), ByVal origin As String, ByVal signle_user_signup As Global.System.Nullable(Of Boolean), ByVal published As Global.System.Nullable(Of Boolean), ByVal charge_amount As Global.System.Nullable(Of Decimal), ByVal City As String, ByVal State As String, ByVal Zip As String, ByVal Country As String, ByVal single_user_mode As Global.System.Nullable(Of Integer), ByVal appmarketed As Global.System.Nullable(Of Short), ByVal bank_routing_no As String, ByVal bank_account_no As String, ByVal last_status_email_check As Global.System.Nullable(Of Date), ByVal Creator_ID As Global.System.Nullable(Of Long), ByVal apps_total_quota As Global.System.Nullable(Of Integer), ByVal apps_per_day_quota As Global.System.Nullable(Of Integer)) As Integer
            ' Each argument is bound by position, not by name, so argument N goes into
            ' Parameters(N). The order of the insert command's parameter collection must match the
            ' order of this signature, or values land in the wrong columns. A collection with
            ' fewer than 44 entries makes the indexer throw before anything is executed. String
            ' arguments are tested with Is Nothing, so only Nothing becomes DBNull, while a
            ' zero-length string is sent as a real empty value.
            If (NAME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                ' The parameter's Value is typed Object, so the cast here does not change the
                ' string. It is stored as given, with no trimming or length check, and any size
                ' limit is left to the command and the database.
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(NAME,String)
            End If
            If (ADMIN_LOGIN Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(ADMIN_LOGIN,String)
            End If
            ' ADMIN_PASSWORD and ADMIN_PASSWORD_SALT are written exactly as supplied; this method
            ' does no hashing or combining of the two, so any such work has to be done before the
            ' call.
            If (ADMIN_PASSWORD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ADMIN_PASSWORD,String)
            End If
            If (ADMIN_PASSWORD_SALT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ADMIN_PASSWORD_SALT,String)
            End If
            If (COMPANY_NAME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(COMPANY_NAME,String)
            End If
            ' Nullable arguments use the opposite test order from strings: a present value is
            ' sent, otherwise DBNull. A Nullable(Of Boolean) holding False still has a value, so
            ' it is stored as False, not NULL; only a Nullable with no value at all leaves the
            ' column NULL.
            If (ISACTIVE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ISACTIVE.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (DB_TYPE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(DB_TYPE,String)
            End If
            If (CONNECTION_STRING Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(CONNECTION_STRING,String)
            End If
            If (SSL.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(SSL.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (DedicatedServer.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(DedicatedServer.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            ' Storage, and further down license_id and Creator_ID, are Long, so values beyond the
            ' Integer range, for example 5000000000, pass through this method unchanged. Whether
            ' the column accepts them depends on the parameter's type in the insert command.
            If (Storage.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Storage.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (UserNumber.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(UserNumber.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Title Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Title,String)
            End If
            If (FirstName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(FirstName,String)
            End If
            If (LastName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(LastName,String)
            End If
            If (email Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(email,String)
            End If
            If (phone Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(phone,String)
            End If
            If (admin_firstName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(admin_firstName,String)
            End If
            If (admin_lastName Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(admin_lastName,String)
            End If
            If (admin_email Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(admin_email,String)
            End If
            If (subscription_id Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(subscription_id,String)
            End If
            If (currentprice.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(currentprice.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (license_id.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(license_id.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            ' The Date is sent with whatever time part it holds; no rounding or time-zone
            ' conversion is applied here.
            If (trial_startdate.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(trial_startdate.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (member_guid Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(member_guid,String)
            End If
            If (trial_days.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(trial_days.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (address Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(address,String)
            End If
            If (Account_Type.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Account_Type.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (origin Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(origin,String)
            End If
            If (signle_user_signup.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(signle_user_signup.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (published.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(published.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            ' charge_amount is the only Decimal argument, so an amount such as 19.99 keeps its
            ' fractional digits in the parameter. Rounding happens only if the command's parameter
            ' or the column has a smaller scale.
            If (charge_amount.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(charge_amount.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (City Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(City,String)
            End If
            If (State Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(State,String)
            End If
            If (Zip Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Zip,String)
            End If
            If (Country Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(Country,String)
            End If
            If (single_user_mode.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(single_user_mode.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            ' appmarketed is a Short, so only values from -32768 to 32767 can reach this line. A
            ' caller passing a wider number relies on a narrowing conversion that throws
            ' OverflowException when the value is out of range, before this method runs.
            If (appmarketed.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(appmarketed.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (bank_routing_no Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(bank_routing_no,String)
            End If
            If (bank_account_no Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(bank_account_no,String)
            End If
            If (last_status_email_check.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(last_status_email_check.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Creator_ID.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Creator_ID.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (apps_total_quota.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(apps_total_quota.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            ' apps_per_day_quota fills the last slot, Parameters(43). Adding a column means adding
            ' a new argument and a new If block with index 44, plus a matching parameter in the
            ' same position of the insert command.
            If (apps_per_day_quota.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(apps_per_day_quota.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            ' The state is captured before any Open call so the Finally block can tell whether
            ' this method or the caller opened the connection.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            ' ConnectionState is a flags enumeration, so the test masks out the Open bit rather
            ' than comparing for equality. A connection reported as Open combined with Executing
            ' or Fetching counts as already open and is not reopened; reopening would otherwise
            ' throw InvalidOperationException.
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                ' Opening happens outside the Try, so if Open itself throws, the Finally block
                ' does not run and there is no connection to close.
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                ' ExecuteNonQuery runs the insert and returns the affected-row count. Because the
                ' Return sits inside Try, Finally still runs before control leaves the method.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Only a connection that was Closed on entry is closed again. If the caller had it
                ' open, for example to run several inserts inside one transaction, it stays open
                ' for the next call.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
End Namespace
