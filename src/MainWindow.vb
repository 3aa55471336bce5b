''' <summary>
''' Computes a set of derived area and volume figures and per-count ratios from seven numeric input
''' controls, shows them in a two-column ListView and picks one verdict text. Load adds fourteen
''' labelled rows once and keeps each row in a field. The shared Changed handler recomputes every
''' figure whenever any input changes and overwrites each row's second column. mInitialized makes
''' that handler do nothing until Load has created the rows.
''' </summary>
Public Class MainWindow

#Region "ListView Items"
    Dim liYta As ListViewItem
    Dim liRymd As ListViewItem
    Dim liYtaForAnimals As ListViewItem
    Dim liRymdForAnimals As ListViewItem
    Dim liBiyta As ListViewItem
    Dim liBirymd As ListViewItem
    Dim liRenaDjur As ListViewItem
    Dim liOrenaDjur As ListViewItem
    Dim liDjur As ListViewItem
    Dim liRymdPerDjur As ListViewItem
    Dim liYtaPerDjur As ListViewItem
    Dim liBirymdPerDjur As ListViewItem
    Dim liBiytaPerDjur As ListViewItem
    Dim liGud As ListViewItem
#End Region

    ''' <summary>
    ''' Set only at the end of Load, so Changed never touches the row fields while they are still
    ''' Nothing.
    ''' </summary>
    Private mInitialized As Boolean = False

    Private Sub MainWindow_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles MyBase.Load
        ' Each row gets an empty subitem so that SubItems(1) exists when Changed writes the
        ' values; the row order here is the display order.
        liYta = ListView1.Items.Add("Yta:") : liYta.SubItems.Add("")
        liRymd = ListView1.Items.Add("Rymd:") : liRymd.SubItems.Add("")
        liYtaForAnimals = ListView1.Items.Add("Djuryta:") : liYtaForAnimals.SubItems.Add("")
        liRymdForAnimals = ListView1.Items.Add("Djurrymd:") : liRymdForAnimals.SubItems.Add("")
        liBiyta = ListView1.Items.Add("Biyta:") : liBiyta.SubItems.Add("")
        liBirymd = ListView1.Items.Add("Birymd:") : liBirymd.SubItems.Add("")
        liRenaDjur = ListView1.Items.Add("Rena:") : liRenaDjur.SubItems.Add("")
        liOrenaDjur = ListView1.Items.Add("Orena:") : liOrenaDjur.SubItems.Add("")
        liDjur = ListView1.Items.Add("Djur:") : liDjur.SubItems.Add("")
        liRymdPerDjur = ListView1.Items.Add("Rymd/djur:") : liRymdPerDjur.SubItems.Add("")
        liYtaPerDjur = ListView1.Items.Add("Yta/djur:") : liYtaPerDjur.SubItems.Add("")
        liBirymdPerDjur = ListView1.Items.Add("Birymd/djur:") : liBirymdPerDjur.SubItems.Add("")
        liBiytaPerDjur = ListView1.Items.Add("Biyta/djur:") : liBiytaPerDjur.SubItems.Add("")
        liGud = ListView1.Items.Add("Gud:") : liGud.SubItems.Add("")

        mInitialized = True
        ' Changed ignores sender and V, so passing txtBredd simply forces one full recompute and
        ' fills every row at start-up.
        Changed(txtBredd, txtBredd.Value)   ' Cheap hack to init listview items
    End Sub

    Private Sub Changed(ByVal sender As Object, ByVal V As Double) _
     Handles txtBredd.Changed, txtHojd.Changed, _
     txtLength.Changed, txtFloors.Changed, _
     txtLagringProcent.Changed, txtRenaArter.Changed, txtOrenaArter.Changed

        If mInitialized Then

            Dim Yta, Rymd, RymdForAnimals, YtaForAnimals, BiYta, BiRymd As Double
            Dim Procent, ProcentPlatsForAnimals, GrundYta As Double
            Dim RenaArter, OrenaArter, Total As Double
            Dim RymdPerDjur, YtaPerDjur, BiYtaPerDjur, BiRymdPerDjur As Double

            ' Example: Bredd 10, Length 20 and Floors 3 give GrundYta 200 and Yta 600; Hojd 5
            ' gives Rymd 1000.
            GrundYta = txtBredd.Value * txtLength.Value
            Yta = GrundYta * txtFloors.Value
            Rymd = txtBredd.Value * txtHojd.Value * txtLength.Value


            ' The percentage splits both totals. Lagring 25 gives Procent 0.25, so Yta 600 becomes
            ' YtaForAnimals 450 and BiYta 150.
            Procent = txtLagringProcent.Value / 100
            ProcentPlatsForAnimals = 1 - Procent
            YtaForAnimals = Yta * ProcentPlatsForAnimals
            RymdForAnimals = Rymd * ProcentPlatsForAnimals

            ' Plats till overs for biosfar?
            BiYta = Yta * Procent
            BiRymd = Rymd * Procent

            ' Each RenaArter unit counts as 14 and each OrenaArter unit as 2. For example, 10 and
            ' 5 give Total 150.
            RenaArter = txtRenaArter.Value * 14
            OrenaArter = txtOrenaArter.Value * 2

            Total = RenaArter + OrenaArter

            ' With Total 0, Double division yields Infinity or NaN instead of throwing, and the
            ' comparisons below then behave accordingly. Example: 450 / 150 gives YtaPerDjur 3.
            RymdPerDjur = RymdForAnimals / Total
            YtaPerDjur = YtaForAnimals / Total
            BiRymdPerDjur = BiRymd / Total
            BiYtaPerDjur = BiYta / Total

            ' Fyll meddelandeboxen
            liYta.SubItems(1).Text = Yta.ToString("n2") & " m2"
            ' "n2" formats with two decimals and the current culture's group separators.
            liRymd.SubItems(1).Text = Rymd.ToString("n2") & " m3"
            liYtaForAnimals.SubItems(1).Text = YtaForAnimals.ToString("n2") & " m2"
            liRymdForAnimals.SubItems(1).Text = RymdForAnimals.ToString("n2") & " m3"
            liBiyta.SubItems(1).Text = BiYta.ToString("n2") & " m2"
            liBirymd.SubItems(1).Text = BiRymd.ToString("n2") & " m3"
            liRenaDjur.SubItems(1).Text = RenaArter.ToString("n2") & " st"
            liOrenaDjur.SubItems(1).Text = OrenaArter.ToString("n2") & " st"
            liDjur.SubItems(1).Text = Total.ToString("n2") & " st"
            liRymdPerDjur.SubItems(1).Text = RymdPerDjur.ToString("n2") & " m3"
            liYtaPerDjur.SubItems(1).Text = YtaPerDjur.ToString("n2") & " m2"
            liBirymdPerDjur.SubItems(1).Text = BiRymdPerDjur.ToString("n2") & " m3"
            liBiytaPerDjur.SubItems(1).Text = BiYtaPerDjur.ToString("n2") & " m2"

            ' Bedömetst
            If Rymd > 5000 Then
                ' The checks run in order and only the first match is shown. With the example
                ' values, Rymd is 1000 and the per-count figures are 3 and 5, but BiYta per count
                ' is 150 / 150 = 1 < 2, so the third message appears.
                liGud.SubItems(1).Text = "Strukturen orkar ej med sin vikt."

            ElseIf YtaPerDjur < 2 Or RymdPerDjur < 1 Then
                liGud.SubItems(1).Text = "Djuren har det för trångt."

            ElseIf BiYtaPerDjur < 2 Or BiRymdPerDjur < 1 Then
                liGud.SubItems(1).Text = "Djurens mat får inte plats."

            ElseIf Total < 1000000 Then

                liGud.SubItems(1).Text = "Ej kompatibelt med artrikedomen idag."

            Else

                ' Reached only when Rymd ≤ 5000, all four per-count thresholds pass and Total is
                ' at least 1,000,000.
                liGud.SubItems(1).Text = "Nöjd!"

            End If
        End If


    End Sub

    Private Sub txtRenaArter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
