Imports System.Configuration
Imports System.Reflection
Imports FiskalniProcesor

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The base of the tests: each starts with empty tables in the test database and the fiscal
''' processor stand-in listening at the address in the settings, closes every message box it
''' shows (counted in Poruke), and closes the forms it opened.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Shared ReadOnly Port As Integer = New Uri(ConfigurationManager.AppSettings("FiskalniProcesor")).Port
    Protected Shared Listener As Net.HttpListener = Procesor.Start(Port)
    Protected Poruke As Integer
    Private ReadOnly Zatvarac As New Timer With {.Interval = 50}

    Protected Sub New()
        Sql("TRUNCATE Racuni, Sifar")
        AddHandler Zatvarac.Tick, Sub()
                                      For Each F In Forme(Of Form)().Where(Function(x) x.Modal)
                                          Poruke += 1
                                          F.Close()
                                      Next
                                  End Sub
        Zatvarac.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Zatvarac.Dispose()
        For Each F In Forme(Of Form)()
            F.Dispose()
        Next
    End Sub

    Protected Shared Function Forme(Of T As Form)() As List(Of T)
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T).ToList
    End Function

    ''' <summary>
    ''' Runs SQL on the test database through the program's SQLControl, values as @p0, @p1, ...
    ''' </summary>
    Protected Shared Function Sql(Query As String, ParamArray Values() As Object) As SQLControl
        Dim S As New SQLControl
        For i = 0 To Values.Length - 1
            S.AddParam("@p" & i, Values(i))
        Next
        S.ExecQuery(Query)
        Assert.Equal("", S.Exception)
        Return S
    End Function

    Protected Shared Function BrojRacuna() As Integer
        Return Sql("SELECT COUNT(*) AS n FROM Racuni").DBDT(0)("n")
    End Function

    ''' <summary>
    ''' Opens the receipt screen the way the program does: Main, then its Račun button.
    ''' </summary>
    Protected Shared Function OtvoriRacun() As ManualniRacun
        Dim M As New Main
        M.Show()
        M.BtnRacun.PerformClick()
        Return Forme(Of ManualniRacun).Single
    End Function

    ''' <summary>
    ''' Raises a key press on a control as the keyboard would.
    ''' </summary>
    Protected Shared Sub Pritisni(C As Control, Taster As Char)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(C, {New KeyPressEventArgs(Taster)})
    End Sub

    ''' <summary>
    ''' Types an article into the receipt's fields and presses +.
    ''' </summary>
    Protected Shared Sub DodajRucno(MR As ManualniRacun, Naziv As String, Jcena As String, Kol As String, Jmere As String, Labels As String)
        MR.TxtNaziv.Text = Naziv
        MR.TxtJcena.Text = Jcena
        MR.Txtkol.Text = Kol
        MR.TxtJmere.Text = Jmere
        MR.TxtLabels.Text = Labels
        MR.BtnAddArt.PerformClick()
    End Sub
End Class
