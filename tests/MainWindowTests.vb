' The program's window as the application framework makes it, driven as a user drives it.
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test and disposes it afterwards, so every test starts
    ''' from a fresh window with default values.
    ''' </summary>
    Private ReadOnly Window As New MainWindow()

    Public Sub New()
        ' Number parsing and formatting follow this culture, so "4.4" parses with a point decimal
        ' and the list shows comma grouping, as the expected strings assume.
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        ' Focus calls in Type and Leave only take effect once the window is shown.
        Window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Window.Close()
    End Sub

    Private Function Field(ByVal Name As String) As TextBox
        ' Controls returns a Control, which is narrowed to TextBox here; an unknown name gives
        ' Nothing.
        Return Window.Controls(Name)
    End Function

    ' What the list shows beside Parameter.
    Private Function Row(ByVal Parameter As String) As String
        For Each Item As ListViewItem In CType(Window.Controls("ListView1"), ListView).Items
            ' SubItems(1) is the second column; the first row whose text matches wins, and Nothing
            ' comes back when no row matches.
            If Item.Text = Parameter Then Return Item.SubItems(1).Text
        Next
        Return Nothing
    End Function

    ' Clicks into the field and types Text over what it held.
    Private Sub Type(ByVal Name As String, ByVal Text As String)
        ' Focusing first lets Leave later move focus away from this box; the Text assignment
        ' raises TextChanged, which stores a parsed number at once.
        Field(Name).Controls("txtValue").Focus()
        Field(Name).Controls("txtValue").Text = Text
    End Sub

    ' Moves the focus to the list, as a click there does, and returns what the field's box shows then.
    Private Function Leave(ByVal Name As String) As String
        ' Taking focus away raises the box's Leave handler, which rewrites the text from the
        ' stored value, e.g. "150" becomes "99.99".
        Window.Controls("ListView1").Focus()
        Return Field(Name).Controls("txtValue").Text
    End Function

    <Fact()> Public Sub StartFillsTheListFromTheDefaults()
        Assert.Equal("Do-It-Yourself-Ark 1.1", Window.Text)
        Assert.Equal(14, CType(Window.Controls("ListView1"), ListView).Items.Count)
        Assert.Equal("11,250.00 m2", Row("Yta:"))
        Assert.Equal("56,250.00 m3", Row("Rymd:"))
        Assert.Equal("1,120,000.00 st", Row("Djur:"))
        Assert.Equal("Strukturen orkar ej med sin vikt.", Row("Gud:"))
    End Sub

    <Fact()> Public Sub TypingAFieldRecomputesTheList()
        Type("txtBredd", "10")
        Assert.Equal("4,500.00 m2", Row("Yta:"))
    End Sub

    <Fact()> Public Sub TheFirstMatchingCheckSetsTheVerdict()
        For Each Name As String In {"txtBredd", "txtLength", "txtHojd"}
            Type(Name, "10")
        Next
        Type("txtFloors", "1")
        Type("txtRenaArter", "1")
        Type("txtOrenaArter", "1")
        Assert.Equal("Ej kompatibelt med artrikedomen idag.", Row("Gud:"))
        ' Each later Type changes one input and the expected verdict changes with it, so the list
        ' is recomputed on every typed change.
        Type("txtLagringProcent", "1")
        Assert.Equal("Djurens mat får inte plats.", Row("Gud:"))
        Type("txtOrenaArter", "140000")
        Assert.Equal("Djuren har det för trångt.", Row("Gud:"))
        Type("txtHojd", "51")
        Assert.Equal("Strukturen orkar ej med sin vikt.", Row("Gud:"))
    End Sub

    <Fact()> Public Sub ATypedNumberBecomesTheValueAndIsRaised()
        Dim Raised As Double
        ' Changed is raised inside the Type call, so the lambda has set Raised before the asserts
        ' run.
        AddHandler Field("txtFloors").Changed, Sub(sender As Object, V As Double) Raised = V
        Type("txtFloors", "5")
        Assert.Equal(5.0, Field("txtFloors").Value)
        Assert.Equal(5.0, Raised)
    End Sub

    <Fact()> Public Sub AValueIsKeptWithinMinAndMaxAndWholeWhereRounded()
        Type("txtLagringProcent", "150")
        ' The box still shows "150" here, because typing does not rewrite it.
        Assert.Equal(99.99, Field("txtLagringProcent").Value)
        Assert.Equal("99.99", Leave("txtLagringProcent"))
        Type("txtLagringProcent", "-3")
        Assert.Equal(0.01, Field("txtLagringProcent").Value)
        Type("txtFloors", "4.4")
        Assert.Equal(4.0, Field("txtFloors").Value)
        Assert.Equal("4", Leave("txtFloors"))
    End Sub

    <Fact()> Public Sub EmptyOrOtherTextChangesNothing()
        Dim Raised As Boolean
        AddHandler Field("txtFloors").Changed, Sub(sender As Object, V As Double) Raised = True
        ' Neither "" nor "tre" parses, so the default of 3 stays and Changed is never raised.
        Type("txtFloors", "")
        Type("txtFloors", "tre")
        Assert.Equal(3.0, Field("txtFloors").Value)
        Assert.False(Raised)
        Assert.Equal("3", Leave("txtFloors"))
    End Sub

    <Fact()> Public Sub TheArrowsStepByOneAndStopAtMin()
        Dim Floors As Control = Field("txtFloors")
        ' PerformClick steps 3 to 4 through the setter; Yta goes from 11,250.00 at 3 floors to
        ' 15,000.00 at 4.
        CType(Floors.Controls("btnUp"), Button).PerformClick()
        Assert.Equal(4.0, Field("txtFloors").Value)
        Assert.Equal("15,000.00 m2", Row("Yta:"))
        ' Four down clicks from 4 would reach 0, but the field's Min holds the value at 1.
        For i As Integer = 1 To 4
            CType(Floors.Controls("btnDown"), Button).PerformClick()
        Next
        Assert.Equal(1.0, Field("txtFloors").Value)
        ' The setter rewrites the box text, so no Leave is needed here.
        Assert.Equal("1", Floors.Controls("txtValue").Text)
    End Sub
End Class
