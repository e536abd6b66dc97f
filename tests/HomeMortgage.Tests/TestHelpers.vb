Imports System.Reflection
Imports Microsoft.Win32

' The program keeps its plan in module variables and default form instances, so tests run one
' at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module TestHelpers

    ''' <summary>
    ''' Points the program's data folder at a new empty folder and returns it.
    ''' </summary>
    Function UseNewDataFolder() As String
        Directory_path = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Directory_path)
        Return Directory_path
    End Function

    ''' <summary>
    ''' Sets the plan's inputs as the wizard does and builds the schedule with the given initial and
    ''' recurring deposits. The mortgage starts startMonth months from now and the HELOC
    ''' helocMonth months from now (negative is in the past).
    ''' </summary>
    Sub BuildPlan(ByVal loan As Double, ByVal years As Integer, ByVal startMonth As Integer, ByVal helocMonth As Integer,
                  Optional ByVal firstDraw As Double = 2000, Optional ByVal laterDraw As Double = 1000,
                  Optional ByVal limit As Double = 5000)
        UseNewDataFolder()
        Loan_amount = loan
        House_value = loan + 50000
        Term = years
        Mort_rate = 6
        variables.rate = Mort_rate / 12 / 100
        payment = Math.Round(-Pmt(variables.rate, Term * 12, Loan_amount), 2)
        mortgage_start_date = Date.Today.AddMonths(startMonth)
        Heloc_begin_date = Date.Today.AddMonths(helocMonth)
        Heloc_limit = limit
        Heloc_rate = 6
        monthly_rate = Heloc_rate / 12 / 100
        Initial_Heloc_balance = 0
        monthly_deposits = 3000
        Monthly_bills = 2500
        Balance_ratio = 1
        when_to_deposit = (monthly_deposits + (monthly_deposits - Monthly_bills)) * Balance_ratio
        initial_deposit = firstDraw
        reoccuring_deposit = laterDraw
        registered = False
        alert = False
        create_original_mortgage()
        clear_array()
        create_mortgage_array()
    End Sub

    ''' <summary>
    ''' Runs a form's private handler or method by name, as its control or the program would.
    ''' </summary>
    Function Run(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim method = target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Try
            Return method.Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>
    ''' Runs an event handler with no sender and empty arguments.
    ''' </summary>
    Sub Click(ByVal target As Object, ByVal handler As String)
        Run(target, handler, Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Runs the action and answers every message box it shows with OK; returns their texts.
    ''' </summary>
    Function Messages(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box In System.Windows.Forms.Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    seen.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
                    box.DialogResult = DialogResult.OK
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>
    ''' The program's registry key, where the wizard and registration write.
    ''' </summary>
    Function ProgramKey() As RegistryKey
        Return Registry.CurrentUser.CreateSubKey("SOFTWARE\Streamline Mortgage")
    End Function
End Module
