' All tests share CommonModule's module-level state.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal dialogs opened while it lives: a WinForms timer, which ticks inside the
''' modal loop, closes the top modal form with the next answer and records it as
''' "Type|Caption|Message" (Mono's MessageBox keeps its message in msgbox_text). A file dialog is
''' answered once by typing FileName and pressing its Open/Save button (Mono's FileDialog fields).
''' </summary>
Friend NotInheritable Class Answerer
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Public FileName As String
    Private ReadOnly answers As DialogResult()
    Private WithEvents Ticker As New Timer With {.Interval = 150, .Enabled = True}

    Public Sub New(ParamArray answers As DialogResult())
        Me.answers = answers
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs) Handles Ticker.Tick
        Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso x.DialogResult = DialogResult.None)
        If f Is Nothing Then Return
        Dim message = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(f)
        Seen.Add(f.GetType().Name & "|" & f.Text & "|" & CStr(message))
        Dim fileDialog = TryCast(f.GetType().GetField("owner", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(f), FileDialog)
        If fileDialog IsNot Nothing AndAlso FileName IsNot Nothing Then
            Dim field = Function(name As String) GetType(FileDialog).GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(fileDialog)
            DirectCast(field("fileNameComboBox"), ComboBox).Text = FileName
            FileName = Nothing
            f.BeginInvoke(New Action(AddressOf DirectCast(field("openSaveButton"), Button).PerformClick)) ' after this tick, so its boxes are answered
            Return
        End If
        f.DialogResult = answers(Math.Min(Seen.Count, answers.Length) - 1)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class

''' <summary>Resets CommonModule and installs a check file holding the current login.</summary>
Public MustInherit Class AddinTestBase
    Protected Shared ReadOnly CheckFile As String = Path.Combine(FileIO.SpecialDirectories.MyDocuments, "General", "CVBCheck.txt")
    Protected Shared ReadOnly Login As String = Environment.UserName

    Protected Sub New()
        isLicensed = False : LDFPatternActive = False : UnpaidActive = False : CorrelationActive = False : ALLActive = False
        NeedLicense = False : NeverLicensed = False : UserDataSaved = False : SingleLicense = False
        CVBUserEmailAddress = Nothing : UserEmail = Nothing
        Directory.CreateDirectory(Path.GetDirectoryName(CheckFile))
        File.WriteAllText(CheckFile, Login & Environment.NewLine)
    End Sub

    ''' <summary>Loads the add-in into the stand-in Excel, as the host does at start-up.</summary>
    Protected Shared Function LoadAddin(selection As Object) As AddinModule
        Dim addin As New AddinModule()
        addin.LoadInto(New Excel.Application(selection))
        Return addin
    End Function
End Class
