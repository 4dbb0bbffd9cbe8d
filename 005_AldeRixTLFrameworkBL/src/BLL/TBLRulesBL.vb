Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLDBUtils

Namespace BLL
    ''' <summary>
    ''' Stores rules, each a name plus a specification. tryCompile also runs a rule's VB script body
    ''' to decide the next user.
    ''' </summary>
    Public Class TBLRulesBL
        Inherits TLRulesTableAdapters.tblRulesTableAdapter


        ''' <summary>
        ''' Binds the adapter to the caller's transaction and database type.
        ''' </summary>
        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub


        ''' <summary>
        ''' Create rule
        ''' </summary>
        ''' <param name="Rule_Name">Rule name</param>
        ''' <param name="Rule_Specification">Rule Specification</param>
        ''' <returns>number of rows created</returns>
        Public Function CreateRule(ByVal Rule_Name As String, ByVal Rule_Specification As String) As Integer
            ' Builds a detached one-row table so that Update issues a single insert. The result is
            ' 1 when the row is written.
            Dim obj As New TLRules.tblRulesDataTable
            Dim Rule_Row As TLRules.tblRulesRow = obj.NewtblRulesRow
            Rule_Row.Rule_Name = Rule_Name
            Rule_Row.Rule_Specification = Rule_Specification
            obj.AddtblRulesRow(Rule_Row)
            Return Me.Update(obj)

        End Function
        ''' <summary>
        ''' Update rule
        ''' </summary>
        ''' <param name="Rule_Name">Rule Name</param>
        ''' <param name="Rule_Specification">Rule Specification</param>
        ''' <returns>number of rows updated</returns>
        Public Function UpdateRule(ByVal Rule_Name As String, ByVal Rule_Specification As String, ByVal Rule_ID As Long) As Integer
            ' An unknown Rule_ID returns 0 without any database write.
            Dim obj As TLRules.tblRulesDataTable = Me.GetByID(Rule_ID)
            If obj.Rows.Count = 0 Then
                Return 0
            End If
            Dim Rule_Row As TLRules.tblRulesRow = obj.Rows(0)
            Rule_Row.Rule_Name = Rule_Name
            Rule_Row.Rule_Specification = Rule_Specification
            Return Me.Update(obj)
        End Function

        ''' <summary>
        ''' Wraps ScriptBody as the body of NextUserScript in a generated class, compiles it in
        ''' memory with the VB provider, runs it on a new instance, and copies the instance's
        ''' NextUser property back into the ByRef NextUser. If the script never assigns NextUser,
        ''' the Long field behind it keeps its default of 0.
        ''' </summary>
        Public Sub tryCompile(ByVal ScriptBody As String, ByRef NextUser As Long, ByVal NextStep As Long, ByVal CurrentUser As Long, ByVal CurrentWorkshop As Long, ByVal RecipientUser As Long)

            Dim opt As CodeDom.Compiler.CodeDomProvider
            Dim cpar As CodeDom.Compiler.CompilerParameters
            Dim cres As CodeDom.Compiler.CompilerResults
            opt = New Microsoft.VisualBasic.VBCodeProvider
            cpar = New CodeDom.Compiler.CompilerParameters
            cpar.GenerateInMemory = True
            ' This assembly's own location is referenced so that the script can use the
            ' AldeRix.TLFrameworkBL types brought in by the generated Imports line.
            cpar.ReferencedAssemblies.Add("System.Data.dll")
            cpar.ReferencedAssemblies.Add("System.Xml.dll")
            cpar.ReferencedAssemblies.Add(GetType(TBLRulesBL).Assembly.Location)


            Dim objAssembly As System.Reflection.Assembly


            Dim objObject As Object = New Object
            Const strMsg As String = "MegaString"

            ' The order must match the generated NextUserScript signature: transaction, string,
            ' CurrentUser, CurrentWorkshop, RecipientUser. Inside the script they are named tran,
            ' sc, CurrentUser, CurrentWorkshop and RecipientUser.
            Dim args() As Object = {Me.SQLTransaction, strMsg, CurrentUser, CurrentWorkshop, RecipientUser}

            Dim strScript As String
            strScript = "Option Explicit On" & vbCrLf
            strScript = strScript & "imports Microsoft.VisualBasic" & vbCrLf
            strScript = strScript & "imports System" & vbCrLf
            strScript = strScript & "Imports System.IO" & vbCrLf
            strScript = strScript & "Imports System.Data" & vbCrLf
            strScript = strScript & "Imports System.Data.OleDb" & vbCrLf
            strScript = strScript & vbCrLf
            strScript = strScript & "Imports AldeRix.TLFrameworkBL" & vbCrLf

            strScript = strScript & "Public Class AssemClass" & vbCrLf
            strScript = strScript & "public strConn as String" & vbCrLf
            strScript = strScript & "Dim nuser as Long" & vbCrLf
            strScript = strScript & "Dim nstep as Long" & vbCrLf
            strScript = strScript & "public Sub Initialize()" & vbCrLf
            strScript = strScript & "NextUser = Nothing" & vbCrLf
            strScript = strScript & "End Sub" & vbCrLf

            strScript = strScript & "Property NextUser() as Long" & vbCrLf
            strScript = strScript & "Get" & vbCrLf
            strScript = strScript & "NextUser = nuser" & vbCrLf
            strScript = strScript & "End Get" & vbCrLf
            strScript = strScript & "Set (ByVal value As Long)" & vbCrLf
            strScript = strScript & "nuser = value" & vbCrLf
            strScript = strScript & "End Set" & vbCrLf
            strScript = strScript & "End Property" & vbCrLf

            ' ScriptBody is pasted verbatim between the Sub header and End Sub. It must therefore
            ' be statements valid inside a VB method, and compiler error line numbers count from
            ' the top of the generated wrapper.
            strScript = strScript & "Public Sub NextUserScript(byval tran as OleDbTransaction, byval sc as string, byval CurrentUser as Long, byval CurrentWorkshop as Long, byval RecipientUser as Long)" & vbCrLf & _
                ScriptBody & vbCrLf & _
                " End Sub" & vbCrLf & _
            "End class"


            ' A compile failure throws InvalidOperationException carrying only the first error's
            ' text.
            cres = opt.CompileAssemblyFromSource(cpar, strScript)
            If cres.Errors.HasErrors = False Then

                objAssembly = cres.CompiledAssembly

                Try
                    ' The generated class has no namespace, so the plain name "AssemClass" is its
                    ' full type name.
                    objObject = objAssembly.CreateInstance("AssemClass")
                Catch ex As MissingMemberException
                End Try

                objAssembly.GetType("AssemClass").GetMethod("NextUserScript").Invoke(objObject, _
                  System.Reflection.BindingFlags.InvokeMethod, Nothing, _
                  args, Nothing)


                ' The property is read back by reflection after the script has run on the same
                ' instance.
                NextUser = CType(objAssembly.GetType("AssemClass").GetProperty("NextUser").GetValue(objObject, Nothing), Integer)

            Else
                Throw New InvalidOperationException(cres.Errors(0).ToString())
            End If


        End Sub

    End Class
End Namespace
