''' <summary>
''' Works out, for one chosen loudspeaker and room, the speaker's sound pressure, its effective
''' range, the area it covers and a rough speaker count, then recommends a spacing and layout,
''' writing every result line into ListBox1. Load fills the noise, speaker-model and surface lists
''' along with the parallel arrays that share each list's item index, and picking an item copies its
''' numbers into the text boxes. BR_Click_1 validates the inputs in a fixed order and sets ZvD, EffD
''' and S, then calls Расстановка, which reads those fields plus TipG, K_p and Chekit to choose a
''' layout case and set ИндКарт. Most input handlers clear ListBox1, and Button1_Click saves the
''' inputs plus whatever ListBox1 holds to a text file.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Noise level for each ComboBox1 item, at the item's own index. Each LoadList writes from
    ''' index 0, so entries past the current list's length can keep values from an earlier list, but
    ''' ComboBox1 cannot select them.
    ''' </summary>
    Public Shum(0 To 25) As Integer
    Public Sprov(0 To 2) As Double
    Public Rprov(0 To 2) As Double
    ''' <summary>
    ''' Absorption coefficient for each ComboBox3 surface. LoadList3 fills all 34 slots, so the
    ''' array has no spare room for another surface.
    ''' </summary>
    Public K_pogl(0 To 33) As Double
    Public kf_p(0 To 10) As Double
    ''' <summary>
    ''' Coefficient of the chosen surface, feeding Z_pogl in Расстановка. It stays 0 until a surface
    ''' is picked, which gives a loss of 0 dB.
    ''' </summary>
    Public K_p As Double
    Public M_kp(0 To 15, 0 To 11) As Long
    ''' <summary>
    ''' TipGr, PGr, SPLGr and DGr run parallel to ComboBox2's items and hold type code, watts,
    ''' sensitivity in dB and pattern width in degrees. LoadList2 uses indices 0 to 21 of the 31
    ''' slots.
    ''' </summary>
    Public TipGr(0 To 30) As Integer
    Public PGr(0 To 30) As Integer
    Public SPLGr(0 To 30) As Integer
    Public DGr(0 To 30) As Integer
    ''' <summary>
    ''' Speaker type driving every branch of the calculation: 1 ceiling, 2 wall, 3 horn. It is set
    ''' by RadioButton1 to RadioButton3 and by ComboBox2.
    ''' </summary>
    Public TipG As Integer
    Public betta As Double
    ''' <summary>
    ''' True while reflection mode (RadioButton7) is on and false after RadioButton6.
    ''' </summary>
    Public fl_1 As Boolean
    ''' <summary>
    ''' ZvD and EffD are written by BR_Click_1 and read by Расстановка, so Расстановка gives
    ''' meaningful numbers only after BR_Click_1 has computed them in the same run.
    ''' </summary>
    Public ZvD, EffD As Double
    Public ZvDRT As Double
    ''' <summary>
    ''' Set to 0 at load and to -1 once a surface is picked in ComboBox3. Both BR_Click_1 and
    ''' Расстановка test it before they use the reflection formulas.
    ''' </summary>
    Public Chekit As Double
    ''' <summary>
    ''' R, S and K are the coverage radius, covered area and speaker count from BR_Click_1. All
    ''' three are reset to 0 at the start of each calculation.
    ''' </summary>
    Public R, S, K As Double
    Public A_sr, K_sr As Double
    ''' <summary>
    ''' Picks the layout picture in МассивКарт. Расстановка sets it to 0–1 for ceiling cases and 2–5
    ''' for wall cases, and Button1_Click maps it to figure numbers 1–6.
    ''' </summary>
    Public ИндКарт As Integer
    Public МассивКарт(0 To 5) As Image
    ''' <summary>
    ''' Thresholds read by Расстановка: h_p splits ceiling heights, b_1 to b_3 split wall-mounted
    ''' room widths, and Kr_sh is the spacing above which an extra limit line is printed.
    ''' </summary>
    Public h_p, b_1, b_2, b_3, Kr_sh As Double
    Public Const razm As Integer = 30
    Public Const ZS As Double = 1.618
    ''' <summary>
    ''' Fills ComboBox1 with 25 room types and writes each one's level into Shum at the matching
    ''' index (0 to 24), which ComboBox1_SelectedIndexChanged later reads back. The list is appended
    ''' to, so the caller clears ComboBox1 first. The caption numbers repeat "11" for three hotel
    ''' classes, which has no effect on the index pairing.
    ''' </summary>
    Public Sub LoadList4(ByVal task As Integer)
        Dim Nnd As Integer
        '=============================================
        Nnd = 0
        ComboBox1.Items.Add(
                  "1 Рабочие помещения административно-управленческого... 60дБА")
        ' Each Shum write uses the Nnd value just used for the item, and only then is Nnd
        ' advanced, so caption and level stay at the same index.
        Shum(Nnd) = 60
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                  "2 Рабочие помещения диспетчерских служб, кабины ... 65 дБА")
        Shum(Nnd) = 65
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                  "3 Помещения лабораторий для проведения... 75дБА")
        Shum(Nnd) = 75
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                  "4 Помещения с постоянными рабочими местами... 80дБА")
        Shum(Nnd) = 80
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                  "5 Палаты больниц и санаториев... 35 дБА")
        Shum(Nnd) = 35
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                  "6 Операционные больниц, кабинеты врачей больниц... 35дБА")
        Shum(Nnd) = 35
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                  "7 Классные помещения, учебные кабинеты, аудитории... 40дБА")
        Shum(Nnd) = 40
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                  "8 Музыкальные классы... 35 дБА")
        Shum(Nnd) = 35
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                  "9 Жилые комнаты квартир... 40 дБА")
        Shum(Nnd) = 40
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                  "10 Жилые комнаты общежитий... 45 дБА")
        Shum(Nnd) = 45
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                  "11 Номера гостиниц (4,5 звезд... 35 дБА")
        Shum(Nnd) = 35
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                  "11 Номера гостиниц (3 звезд... 40 дБА")
        Shum(Nnd) = 40
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                  "11 Номера гостиниц (менее 3 звезд.. 45 дБА")
        Shum(Nnd) = 45
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                 "12 Жилые помещения домов отдыха, пансионатов, домов.. 40дБА")
        Shum(Nnd) = 40
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                   "13 Помещения офисов, рабочие помещения и кабинеты... 50дБА")
        Shum(Nnd) = 50
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                   "14 Залы кафе, ресторанов... 55 дБА")
        Shum(Nnd) = 55
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                   "15 Фойе театров и концертных залов... 45 дБА")
        Shum(Nnd) = 45
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                   "16 Зрительные залы театров и концертных залов... 30дБА")
        Shum(Nnd) = 30
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                   "17 Многоцелевые залы... 35 дБА")
        Shum(Nnd) = 35
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                   "18 Кинотеатры с оборудованием «Долби»... 30 дБА")
        Shum(Nnd) = 30
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                   "19 Спортивные(залы)... 35 дБА")
        Shum(Nnd) = 35
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                   "20 Торговые залы магазинов, пассажирские залы вокзалов.. 60дБА")
        Shum(Nnd) = 60
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                   "21 Территории, непосредственно прилегающие к зд. больниц.. 45дБА")
        Shum(Nnd) = 45
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                   "22 Территории, непосред. прилегающие к жилым зданиям.. 55дБА")
        Shum(Nnd) = 55
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
                   "23 Территории, непосред. прилегающие к зд. поликлинник.. 55дБА")
        ' Last entry, index 24; Shum has one more slot, at 25.
        Shum(Nnd) = 55
        '=============================================
        Return
    End Sub
    ''' <summary>
    ''' Eleven entries at Shum indices 0 to 10. The day and night variants of a room are separate
    ''' items with their own levels, e.g. 35 and 25 for hospital wards.
    ''' </summary>
    Public Sub LoadList5(ByVal task As Integer)

        Dim Nnd As Integer
        Nnd = 0
        ComboBox1.Items.Add(
              "Палаты больниц и санаториев, операционные больниц (днем) 35 дБА")
        Shum(Nnd) = 35
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
         "Палаты больниц и санаториев, операционные больниц (ночью) 25 дБА")
        Shum(Nnd) = 25
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
         "Кабинеты врачей лечебно-профилактич. учреждений (днем) 40дБА")
        Shum(Nnd) = 40
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
        "Аудитории учебных заведений, конференц-залы, днем 40 дБА")
        Shum(Nnd) = 40
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
        "Жилые комнаты домов отдыха,... школ-интернатов, днем 40 дБА")
        Shum(Nnd) = 40
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
        "Жилые комнаты ... детских дошкольных учреждений.., ночью 30 дБА")
        Shum(Nnd) = 30
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
        "Номера в гостиницах и жилые комнаты в общежитиях, днем 45 дБА")
        Shum(Nnd) = 45
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
        "Номера в гостиницах и жилые комнаты в общежитиях, ночью 35 дБА")
        Shum(Nnd) = 35
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
        "Холлы гостиниц, общежитий и учреждений отдыха, днем 50 дБА")
        Shum(Nnd) = 50
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
        "Залы кафе, ресторанов, столовых, днем 55 дБА")
        Shum(Nnd) = 55
        Nnd = Nnd + 1
        ComboBox1.Items.Add(
        "Торговые залы... залы ожиданий, вокзалов, днем 60 дБА")
        Shum(Nnd) = 60

        '=============================================
        Return
    End Sub
    ''' <summary>
    ''' Uses literal indices 0 to 9 rather than a counter. The pairing still holds only because each
    ''' Add is made in the same order as its Shum index.
    ''' </summary>
    Public Sub LoadList1(ByVal task As Integer)


        '=============================================
        ComboBox1.Items.Add("Медицинские кабинеты, палаты - 30дБ")
        Shum(0) = 30

        ComboBox1.Items.Add("Учебные заведения, классы, конференц-залы - 40дБ")
        Shum(1) = 40

        ComboBox1.Items.Add("Административные здания, офисы, холлы - 50дБ")
        Shum(2) = 50

        ComboBox1.Items.Add("Общепит, кафе, рестораны, маркеты - 60дБ")
        Shum(3) = 60

        ComboBox1.Items.Add("Супер/Гипермаркеты - 65дБ")
        Shum(4) = 65

        ComboBox1.Items.Add("Вокзалы, спортивные залы - 70дБ")
        Shum(5) = 70

        ComboBox1.Items.Add("Автостоянки, автостанции, парковки - 75дБ")
        Shum(6) = 75

        ComboBox1.Items.Add("Железнодорожные станции, платформы - 80дБ")
        Shum(7) = 80

        ComboBox1.Items.Add("Метрополитены - 85дБ")
        Shum(8) = 85

        ComboBox1.Items.Add("Промышленные предприятия - 90дБ")
        Shum(9) = 90

        '=============================================
        Return
    End Sub
    ''' <summary>
    ''' Fills ComboBox3 with 34 surfaces and K_pogl with their coefficients at indices 0 to 33. Like
    ''' the other loaders it only appends; Form1_Load calls it once.
    ''' ComboBox3_SelectedIndexChanged_2 reads K_pogl by SelectedIndex.
    ''' </summary>
    Public Sub LoadList3(ByVal task As Integer)

        Dim Nnd As Integer
        '=============================================
        Nnd = 0
        Nnd = 0
        ComboBox3.Items.Add(
          "Бетонная стена гладкая, неокрашенная, Кпогл=0,035")
        ' The caption shows the coefficient with a decimal comma for display only. TextBox10 later
        ' gets the value from K_pogl, not from this text.
        K_pogl(Nnd) = 0.035
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
         "Бетон окрашенный масляной краской, Кпогл=0,02")
        K_pogl(Nnd) = 0.02
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
         "Кирпичная стена неоштукатуренная, Кпогл=0,07")
        K_pogl(Nnd) = 0.07
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Кирпичная кладка без расшивки , Кпогл=0,46")
        K_pogl(Nnd) = 0.46
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Штукатурка гипсовая, окрашенная, Кпогл=0,025")
        K_pogl(Nnd) = 0.025
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Плиты сухой штукатурки, Кпогл=0,06")
        K_pogl(Nnd) = 0.06
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Линолеум толщиной 5 мм на твердой основе, Кпогл=0,04")
        K_pogl(Nnd) = 0.04
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Ламинат, Кпогл=0,07")
        K_pogl(Nnd) = 0.07
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Гипсокартон 12,5 мм/каркас/вата, Кпогл=0,09")
        K_pogl(Nnd) = 0.09
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Стекло 6-8 мм, Кпогл=0,02")
        K_pogl(Nnd) = 0.02
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Ткань хлопчатобумажная 360 г/м2, Кпогл=0,35")
        K_pogl(Nnd) = 0.35
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Ткань бархатная 650 г/м2, Кпогл=0,36")
        K_pogl(Nnd) = 0.36
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Бархат соприкасающийся со стенкой 0,65 кг/м2, Кпогл=0,036")
        K_pogl(Nnd) = 0.036
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Дверь массивная, Кпогл=0,1")
        K_pogl(Nnd) = 0.1
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Дверь легкая сотовая, Кпогл=0,07")
        K_pogl(Nnd) = 0.07
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Деревянная обшивка (сосна) толщиной 19 мм , Кпогл=0,11")
        K_pogl(Nnd) = 0.11
        Nnd = Nnd + 1
        ' Same caption and value as the entry before it, so both indices give 0.11.
        ComboBox3.Items.Add(
        "Деревянная обшивка (сосна) толщиной 19 мм , Кпогл=0,11")
        K_pogl(Nnd) = 0.11
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "ДСП в контакте с основой, Кпогл=0,14")
        K_pogl(Nnd) = 0.14
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Занавес в сборку, Кпогл=0,6")
        K_pogl(Nnd) = 0.6
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Ковер безворсовый, Кпогл=0,48")
        K_pogl(Nnd) = 0.48
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Ковер толщиной 1 см с ворсом, на бетоне, Кпогл=0,37")
        K_pogl(Nnd) = 0.37
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Резиновый ковер толщиной 0.5 см, Кпогл=0,1")
        K_pogl(Nnd) = 0.1
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Ковер латексный, Кпогл=0,72")
        K_pogl(Nnd) = 0.72
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Ковер шерстяной обычного типа, Кпогл=0,37")
        K_pogl(Nnd) = 0.37
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Ковровая дорожка без ворса, Кпогл=0,48")
        K_pogl(Nnd) = 0.48
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Мрамор, гранит и др., Кпогл=0,02")
        K_pogl(Nnd) = 0.02
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Паркет по деревянному основанию, Кпогл=0,06")
        K_pogl(Nnd) = 0.06
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Пенопласт, Кпогл=0,12")
        K_pogl(Nnd) = 0.12
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Штукатурка гипсовая гладкая неокрашенная, Кпогл=0,05")
        K_pogl(Nnd) = 0.05
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Вентиляционные решетки, Кпогл=0,51")
        K_pogl(Nnd) = 0.51
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Стул с жестким сиденьем и спинкой, Кпогл=0,038")
        K_pogl(Nnd) = 0.038
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Стул с мягким сиденьем и спинкой, Кпогл=0,16")
        K_pogl(Nnd) = 0.16
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Кресло деревянное обитое кожей, Кпогл=0,1")
        K_pogl(Nnd) = 0.1
        Nnd = Nnd + 1
        ComboBox3.Items.Add(
        "Публика на 1 м.кв, Кпогл=0,45")
        K_pogl(Nnd) = 0.45
        '=============================================
        Return
    End Sub
    ''' <summary>
    ''' Fills ComboBox2 with 22 speaker models, writing type code, rated watts, sensitivity and
    ''' pattern width into the four parallel arrays at each index. Indices 0–7 are type 1, 8–12 type
    ''' 2 and 13–21 type 3. The captions list several power taps, but PGr stores one wattage per
    ''' model.
    ''' </summary>
    Public Sub LoadList2(ByVal task As Integer)

        Dim Nnd As Integer
        '=============================================
        Nnd = 0
        ComboBox2.Items.Add(
        "PA-620T - потолочный врезной широкополосный, 6/3/1,5 Вт")
        TipGr(Nnd) = 1
        PGr(Nnd) = 6
        SPLGr(Nnd) = 90
        DGr(Nnd) = 90
        '***********************************************
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
        "PA-03T - потолочный врезной, 3 Вт")
        TipGr(Nnd) = 1
        PGr(Nnd) = 3
        SPLGr(Nnd) = 88
        DGr(Nnd) = 90
        '--------- 3
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
                 "PA-610T - потолочный врезной, 6/3 Вт")
        TipGr(Nnd) = 1
        PGr(Nnd) = 6
        SPLGr(Nnd) = 90
        DGr(Nnd) = 90
        '---------    4-------
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
                "PA-20T - потолочный врезной двухполосный, 20/10 Вт")
        TipGr(Nnd) = 1
        PGr(Nnd) = 20
        SPLGr(Nnd) = 94
        DGr(Nnd) = 90
        '-----------  5  ------
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
        "PС-06T - потолочный врезной огнезащитный, 6/3/1,5/0,75 Вт")
        TipGr(Nnd) = 1
        PGr(Nnd) = 6
        SPLGr(Nnd) = 90
        DGr(Nnd) = 90
        '-----------  6  ------
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
        "T-200 - подвесной (цилиндрической формы), 10/5/2,5 Вт")
        TipGr(Nnd) = 1
        PGr(Nnd) = 10
        SPLGr(Nnd) = 92
        DGr(Nnd) = 90
        '-----------7---------======
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
        "SP-20T - подвесной (сферической формы), 10/5/2,5 Вт")
        TipGr(Nnd) = 1
        PGr(Nnd) = 10
        SPLGr(Nnd) = 92
        DGr(Nnd) = 90
        '-----------8---------======
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
        "WP-10T - универсальный накладной, 10/5/2,5 Вт")
        TipGr(Nnd) = 1
        PGr(Nnd) = 10
        SPLGr(Nnd) = 92
        DGr(Nnd) = 90
        '-----------9 настенный ---------======
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
         "WP-03T - настенный широкополосный громкоговоритель, 2/1 Вт")
        TipGr(Nnd) = 2
        PGr(Nnd) = 3
        SPLGr(Nnd) = 86
        DGr(Nnd) = 90
        '-----------10 настенный ---------======
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
         "WP-06T - настенный широкополосный громкоговоритель, 6/3 Вт")
        TipGr(Nnd) = 2
        PGr(Nnd) = 6
        SPLGr(Nnd) = 90
        DGr(Nnd) = 90
        '-----------11 настенный ---------======
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
         "WS-06T - настенный вандалозащищенный громкоговоритель, 6/3/1,5 Вт")
        TipGr(Nnd) = 2
        PGr(Nnd) = 6
        SPLGr(Nnd) = 90
        DGr(Nnd) = 90
        '-----------12 настенный ---------======
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
            "SWS-10T - настенный широкополосный громкоговоритель, 10/5/2,5 Вт")
        TipGr(Nnd) = 2
        PGr(Nnd) = 10
        SPLGr(Nnd) = 92
        DGr(Nnd) = 90
        '-----------13 настенный ---------======
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
            "SW-20T - настенный прожектор, 20/10/5 Вт")
        TipGr(Nnd) = 2
        PGr(Nnd) = 20
        SPLGr(Nnd) = 94
        DGr(Nnd) = 90
        '-----------14 рупорный ---------======
        Nnd = Nnd + 1
        ' Horn models have narrower patterns (35 to 70 degrees) than the 90 degrees of the ceiling
        ' and wall models. That value becomes TextBox3 and enters every tangent and cosine in the
        ' area and spacing formulas.
        ComboBox2.Items.Add(
            "HP-01T - рупорный (пластиковый)громкоговоритель, 10/5 Вт")
        TipGr(Nnd) = 3
        PGr(Nnd) = 10
        SPLGr(Nnd) = 101
        DGr(Nnd) = 35
        '-----------15 рупорный ---------======
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
            "HP-15T - рупорный (пластиковый)громкоговоритель, 15/7,5 Вт")
        TipGr(Nnd) = 3
        PGr(Nnd) = 15
        SPLGr(Nnd) = 103
        DGr(Nnd) = 35
        '-----------16 рупорный ---------======
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
            "HP-15CPT - рупорный (морозостойкий)громкоговоритель, 15/7,5 Вт")
        TipGr(Nnd) = 3
        PGr(Nnd) = 15
        SPLGr(Nnd) = 103
        DGr(Nnd) = 35
        '-----------17 рупорный ---------======
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
            "HP-30T - рупорный (пластиковый)громкоговоритель, 30/15 Вт")
        TipGr(Nnd) = 3
        PGr(Nnd) = 30
        SPLGr(Nnd) = 105
        DGr(Nnd) = 35
        '-----------18 рупорный ---------======
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
            "HS-30T - рупорный (алюминиевый)громкоговоритель, 30/15 Вт")
        TipGr(Nnd) = 3
        PGr(Nnd) = 30
        SPLGr(Nnd) = 105
        DGr(Nnd) = 40
        '-----------19 рупорный ---------======
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
            "HS-50T - рупорный (алюминиевый)громкоговоритель, 50/25 Вт")
        TipGr(Nnd) = 3
        PGr(Nnd) = 50
        SPLGr(Nnd) = 107
        DGr(Nnd) = 40
        '-----------20 рупорный ---------======
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
         "HP-10T - рупорный (мощный) громкоговоритель, 100/50 Вт")
        TipGr(Nnd) = 3
        PGr(Nnd) = 100
        SPLGr(Nnd) = 112
        DGr(Nnd) = 40
        '-----------21 рупорный ---------======
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
         "MP-30T - широкополосный рупорный громкоговоритель, 30/15/7,5 Вт")
        TipGr(Nnd) = 3
        PGr(Nnd) = 30
        SPLGr(Nnd) = 96
        DGr(Nnd) = 70
        Nnd = Nnd + 1
        ComboBox2.Items.Add(
         "MP-50T - широкополосный рупорный громкоговоритель, 50/25/12,5 Вт")
        TipGr(Nnd) = 3
        PGr(Nnd) = 50
        SPLGr(Nnd) = 99
        DGr(Nnd) = 70

        '=============================================
      Return
    End Sub
    ''' <summary>
    ''' Sets the number culture, loads the lists, sets layout thresholds and pictures, and puts the
    ''' form into ceiling, no-surface-chosen mode before any calculation runs.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Изменяем на время исполнения кода текущий 
        'разделитель дробных чисел на запятую. 
        'Это можно делать для любого разделителя. 
        Dim Culture As System.Globalization.CultureInfo = Application.CurrentCulture.Clone
        ' With a comma separator, Format and number-to-text assignments produce values such as
        ' "14,77". Val reads only a period, which is why TextBox8 text is swapped between comma
        ' and period before parsing elsewhere.
        Culture.NumberFormat.NumberDecimalSeparator = ","
        Application.CurrentCulture = Culture
        '------ 1---

        'Создаём новое контекстное меню
        Dim MenuStrip As New ContextMenuStrip
        ' The menu is filled here but not attached to any control in this code.
        MenuStrip.Items.Add("Пункт 1") 'Добавляем пункты в контекстное меню
        MenuStrip.Items.Add("Пункт 2")
        MenuStrip.Items.Add("Пункт 3")

        '--------- 1-----
        ComboBox1.Items.Clear()
        ' ComboBox1 is cleared first because the LoadList routines only append. LoadList2 and
        ' LoadList3 fill lists that are loaded only here, so they need no clearing.
        Call LoadList1(1)
        '--------- 2-----
        Call LoadList2(1)
        '--------- 3-----
        Call LoadList3(1)
        '=========================================
        h_p = 4 ' Высота потолка, до которой ведётся расчёт в карточке 1
        ' Width limits in metres: up to 3, up to 6, up to 12 and above pick wall cases 3 to 6 in
        ' Расстановка.
        b_1 = 3
        b_2 = 6
        b_3 = 12
        ' A spacing above this value is still printed, followed by a line quoting 17 m.
        Kr_sh = 17 'Максимальный шаг расстановки
        '===============================
        Sprov(0) = 0.52
        Rprov(0) = 0.18
        'Загружаем рисунки в массив рисунков.
        МассивКарт(0) = My.Resources.P1_1
        МассивКарт(1) = My.Resources.P1_2
        МассивКарт(2) = My.Resources.P2_1
        МассивКарт(3) = My.Resources.P2_2
        МассивКарт(4) = My.Resources.P2_3
        МассивКарт(5) = My.Resources.P2_4

        ' Starts in ceiling mode. Selecting RadioButton1 can also fire its CheckedChanged handler,
        ' which sets TipG to the same value.
        RadioButton1.Select()
        TipG = 1
        fl_1 = False
        betta = 5.37
        ' 0 means no reflecting surface chosen yet, so reflection mode asks for one before it
        ' calculates.
        Chekit = 0
    End Sub
    '*******************************
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' TextBox1 to TextBox5, TextBox7, TextBox9 and TextBox10 all clear the results on change,
        ' so results from older inputs are dropped once an input changes.
        ListBox1.Items.Clear()
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        ListBox1.Items.Clear()
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        ListBox1.Items.Clear()
    End Sub
    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        ListBox1.Items.Clear()
    End Sub

    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        ListBox1.Items.Clear()
    End Sub

    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs)
        ListBox1.Items.Clear()
    End Sub
    Private Sub TextBox11_TextChanged(sender As Object, e As EventArgs)
        ListBox1.Items.Clear()
    End Sub

    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged
        ListBox1.Items.Clear()
    End Sub


    Private Sub TextBox9_TextChanged(sender As Object, e As EventArgs) Handles TextBox9.TextChanged
        ListBox1.Items.Clear()
    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs)
        ListBox1.Items.Clear()
    End Sub

    ''' <summary>
    ''' Switches to direct-sound-only mode and locks the surface controls. K_p and Chekit keep their
    ''' values, so going back to RadioButton7 reuses the surface picked before.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged_2(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged

        'Отмена условий расчета "с учетом отражений от пола"
        fl_1 = False
        ComboBox3.Enabled = False
        TextBox10.Enabled = False
        ListBox1.Items.Clear()
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs)
        ListBox1.Items.Clear()
    End Sub

    Private Sub TextBox10_TextChanged(sender As Object, e As EventArgs) Handles TextBox10.TextChanged
        ListBox1.Items.Clear()
    End Sub
    Private Sub TabPage1_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Copies the chosen model's sensitivity, watts and pattern width into TextBox1 to TextBox3;
    ''' each write fires a TextChanged that clears ListBox1. Checking the matching radio button also
    ''' runs its CheckedChanged handler, which sets TipG and Label24; the TipG lines here set the
    ''' same value again.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged

        'выбор характеристик из выбранной модели

        Dim i As Integer
        ' The index is shared with SPLGr, PGr, DGr and TipGr, as LoadList2 filled them in the same
        ' order.
        i = ComboBox2.SelectedIndex
        TextBox1.Text = SPLGr(i)
        TextBox2.Text = PGr(i)
        TextBox3.Text = DGr(i)
        If TipGr(i) = 1 Then
            RadioButton1.Select()
            RadioButton1.Checked = True
            TipG = 1
        End If
        If TipGr(i) = 2 Then
            RadioButton2.Select()
            RadioButton2.Checked = True
            TipG = 2
        End If
        If TipGr(i) = 3 Then
            RadioButton3.Select()
            RadioButton3.Checked = True
            TipG = 3

        End If
    End Sub
    ''' <summary>
    ''' Unlike RadioButton2 and RadioButton3, this handler leaves Label24 unchanged, so the label
    ''' keeps the text set by whichever of those ran last.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged_1(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ListBox1.Items.Clear()
        TipG = 1
    End Sub
    Private Sub RadioButton2_CheckedChanged_1(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        ListBox1.Items.Clear()
        TipG = 2
        Label24.Text = "Высота установки громкоговорителя, H ="
    End Sub

    ''' <summary>
    ''' Stores the chosen surface's coefficient for Расстановка, shows it in TextBox10 (with a comma
    ''' because of the culture set at load), and sets Chekit to -1 so the reflection branches will
    ''' run.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged_2(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        Dim i As Integer
        i = ComboBox3.SelectedIndex
        K_p = K_pogl(i)
        TextBox10.Text = K_p
        Chekit = -1
    End Sub

    Private Sub BR_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Shows the layout picture chosen by the last Расстановка run. Картинка is enabled at the end
    ''' of that routine, after a run that did not exit early.
    ''' </summary>
    Private Sub Картинка_Click(sender As Object, e As EventArgs) Handles Картинка.Click

        ' Форма - схема
        Form2.PictureBox1.BackgroundImage = МассивКарт(ИндКарт)
        Form2.Show()

    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        ListBox1.Items.Clear()
        TipG = 3
        Label24.Text = "Высота установки"
    End Sub

    ''' <summary>
    ''' Turns on reflection mode and enables ComboBox3 only. The reflection formulas still wait
    ''' until Chekit turns -1 through a surface choice.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton7.CheckedChanged
        'Расчет ведется с учетом отражений от пола
        fl_1 = True

        ComboBox3.Enabled = True
        ListBox1.Items.Clear()
    End Sub

    ''' <summary>
    ''' Checks the inputs one after another. Each failure shows a message, focuses the bad box and
    ''' exits, so ListBox1 keeps whatever lines were already added. Once the inputs pass, it lists
    ''' the speaker's pressure, effective range, pressure at the listening point, covered area and
    ''' rough count, then calls Расстановка for the layout advice.
    ''' </summary>
    Private Sub BR_Click_1(sender As Object, e As EventArgs) Handles BR.Click

        ' The fields are zeroed so that an early exit leaves no numbers from a previous run for
        ' Расстановка or the report.
        ZvD = 0 ' Подсчитанное звуковое давление громкоговорителя
        EffD = 0       ' Эффективная дальность
        ZvDRT = 0  'Звуковое давление в РТ от громкоговорителя
        R = 0  ' Радиус эффективной озвучиваемой площади, S
        S = 0 ' Эффективная озвучиваемая площадь
        K = 0  ' Количество громкоговорителей
        '*************************************************************
        If Not (Val(TextBox1.Text) > 74 And Val(TextBox1.Text) < 121) Then
            ' The check accepts any value above 74 and below 121. On failure the box is reset to
            ' 88 as a starting value.
            MsgBox("Укажите чувствительность громкоговорителя - значения от 75 до 120 дБ")
            TextBox1.Text = "88"
            TextBox1.Focus()
            ListBox1.Items.Clear()
            Exit Sub
        End If
        '*************************************************************
        If Not (Val(TextBox2.Text) > 0 And Val(TextBox2.Text) < 1001) Then
            ' The check accepts values above 0 and below 1001. A power of 0 is excluded, which
            ' keeps the Log10 below finite.
            MsgBox("Укажите мощность громкоговорителя - значения от 1 до 1000 Вт")
            TextBox2.Focus()
            Exit Sub
        End If
        '****************************************
        ListBox1.Items.Clear()

        ' TextBox1.Text is converted to a number by the + with a Double, using the current
        ' culture. Example: 90 dB and 6 W give 90 + 10·log10(6) = 90 + 7.78 = 97.78 dB.
        ZvD = TextBox1.Text + 10 * Math.Log10(Val(TextBox2.Text))
        ListBox1.Items.Add("Звуковое давление громкоговорителя Pдб: " &
        Format(ZvD, "0.00") & " дБ")
        '*************************************************************
        If Val(TextBox4.Text) <= 19 Or Val(TextBox4.Text) >= 111 Then
            ' TextBox4 holds the room noise level, usually filled from Shum through ComboBox1. It
            ' must be above 19 and below 111.
            MsgBox("Для расчета звукового давления в РТ" & vbLf & vbCr &
                   "выберите тип помещения или укажите средний УШ" & vbLf & vbCr &
                   "- значения от 20 до 110 дБ")
            TextBox4.Focus()
            ListBox1.Items.Clear()
            Exit Sub

        End If
        '**
        If Val(TextBox5.Text) <= 0 Or Val(TextBox5.Text) >= 26 Then
            ' The reserve in TextBox5 must be above 0 and below 26. It is subtracted with the
            ' noise level when the range is derived.
            MsgBox("Для расчета звукового давления в РТ" & vbLf & vbCr &
                   "укажите запас звукового давления" & vbLf & vbCr &
                   "- значения от 1 дБ до 25 дБ, нормативное - 15 дБ")
            TextBox5.Focus()
            ListBox1.Items.Clear()
            Exit Sub
        End If
        ' The range is where the pressure, falling 6 dB per doubling of distance, meets noise plus
        ' reserve, plus 1 m. Example: 97.78 − 60 − 15 = 22.78, 10^(0.05·22.78) = 13.77, so EffD =
        ' 14.77 m.
        EffD = 10 ^ (0.05 * (ZvD -
            Val(TextBox4.Text) - Val(TextBox5.Text))) + 1

        ListBox1.Items.Add("Эффективная дальность звучания, D = " &
        Format(EffD, "0.00") & " м")
        '*************************************************************
        If Val(TextBox9.Text) <= 1 Or Val(TextBox9.Text) >= 2001 Then
            ' The distance to the listening point must be above 1 and below 2001 m.
            MsgBox("Для расчета звукового давления в РТ" & vbLf & vbCr &
       "введите расстояние от громкоговорителя до РТ" & vbLf & vbCr &
       "- значения от 2 м до 2000 м")
            TextBox9.Focus()
            Exit Sub
        End If
        '**
        If Val(TextBox9.Text) > EffD Then
            ' A listening point farther than EffD cannot get the level required by the noise and
            ' reserve, so the run stops here with the range already listed.
            MsgBox("Громкоговоритель не добивает до РТ." & vbLf & vbCr &
            "Возможны варианты:" & vbLf & vbCr &
            "- выберите более мощный громкоговоритель;" & vbLf & vbCr &
            "- уменьшите расстояние до РТ;" & vbLf & vbCr &
            "- уменьшите уровень шума (см. СП-51.13330)")
            TextBox9.Focus()
            Exit Sub
        End If
        ' Inverse-square drop from the speaker's own level, less 1 dB. Example: 97.78 dB at 10 m
        ' gives 97.78 − 20 − 1 = 76.78 dB.
        ZvDRT = ZvD - 20 * (Math.Log10(Val(TextBox9.Text))) - 1

        ListBox1.Items.Add("Звуковое давление в РТ, L = " &
        Format(ZvDRT, "0.00") & " дБ")
        '*************************************************************
        If Val(TextBox3.Text) <= 19.99 Or Val(TextBox3.Text) >= 180 Then
            ' The pattern width must be above 19.99 and below 180 degrees. At 180 or more the
            ' half-angle tangent used below would be infinite or negative.
            MsgBox("Для расчета размера эффективной озвучиваемой площади" & vbLf & vbCr &
            "укажите ДН громкоговорител" & vbLf & vbCr &
            "- значения от 20 град., до 179 град.")
            TextBox3.Focus()
            Exit Sub

        End If

        '*************************************************************
        If TipG = 1 Then
            ' The text is set to a decimal comma so that IsNumeric, which follows the comma
            ' culture, accepts values such as "3,5".
            TextBox8.Text = TextBox8.Text.Replace(".", ",")
            If Not (IsNumeric(TextBox8.Text) And
                      Val(TextBox8.Text) > 1.99 And
            Val(TextBox8.Text) < 30.01) Then

                MsgBox("Для расчета размера эффективной озвучиваемой площади" & vbLf & vbCr &
                "укажите высоту потолков" & vbLf & vbCr &
                "- значения от 2.0 м до 30.0 м")
                TextBox8.Focus()
                Exit Sub
            End If
            ' This formula is used in direct mode, and also in reflection mode when no surface has
            ' been picked yet (Chekit = 0). Multiplying by PI/360 turns the full pattern width
            ' into the half-angle in radians.
            If RadioButton6.Checked = True Or Chekit = 0 Then

                ' The comma is turned back into a period because Val reads only a period. Example:
                ' height 3 and width 90 give (3 − 1.5)·tan(45°) = 1.5 m.
                R = (Val(TextBox8.Text.Replace(",", ".")) - 1.5) * Math.Tan(Val(TextBox3.Text) * Math.PI / 360)

            End If
            If RadioButton7.Checked = True And Chekit = -1 Then
                ' With a surface chosen, the height term becomes H + 1.5. Example: 3 m and 90
                ' degrees give 4.5·1 = 4.5 m.
                R = (Val(TextBox8.Text.Replace(",", ".")) + 1.5) * Math.Tan(Val(TextBox3.Text) * Math.PI / 360)
            End If
            ' Circular footprint under a ceiling speaker: R = 1.5 gives S = 7.07 m², and R = 4.5
            ' gives 63.62 m².
            S = Math.PI * R ^ 2
        End If

        If TipG = 2 Then
            ' For wall and horn types, TextBox8 holds the mounting height. It is range-checked
            ' here but is not used in the area formula below.
            If Not (Val(TextBox8.Text) > 1.99 And
            Val(TextBox8.Text) < 100.01) Then

                MsgBox("Для расчета размера эффективной озвучиваемой площади" & vbLf & vbCr &
                "укажите высоту установки громкоговорителя" & vbLf & vbCr &
                "- значения от 2.00 м до 100.00 м")
                TextBox8.Focus()
                Exit Sub
            End If

            ' A sector of radius EffD spanning the pattern width. Example: 14.77 m and 90 degrees
            ' give π·218.15·90/360 = 171.33 m².
            S = (Math.PI * EffD ^ 2 * Val(TextBox3.Text)) / 360
        End If

        If TipG = 3 Then
            If Not (Val(TextBox8.Text) > 1.99 And
            Val(TextBox8.Text) < 100.01) Then

                MsgBox("Для расчета размера эффективной озвучиваемой площади" & vbLf & vbCr &
                "укажите высоту установки громкоговорителя" & vbLf & vbCr &
                "- значения от 2.00 м до 100.00 м")
                TextBox8.Focus()
                Exit Sub
            End If
            ' Horn area is π·EffD² times the half-angle tangent, divided by 4. Example: 14.77 m
            ' and 40 degrees give π·218.15·0.364/4 = 62.37 m².
            S = Math.PI * EffD ^ 2 * Math.Tan(Math.PI * Val(TextBox3.Text) / 360) / 4
        End If
        ListBox1.Items.Add("Эффективная площадь, озвуч. одним громк-м, S = " &
                           Format(S, "0.00") & " м.кв")
        '*************************************************************

        If Not (Val(TextBox6.Text) >= 2 And
                      Val(TextBox7.Text) >= 2) Then
            ' Both room sizes must be at least 2 m before a count is attempted.
            MsgBox("Для расчета количества громкоговорителей" & vbLf & vbCr &
                   "укажите размеры озвучиваемой площади")
            TextBox6.Focus()
            Exit Sub

        ElseIf Val(TextBox6.Text) >= Val(TextBox7.Text) Then
            ' Floor area over one speaker's area, cut to an integer and plus one, so an exact
            ' multiple still gets one extra. Example: 20·10 = 200 m² over 7.07 m² is 28.29, giving
            ' 29.
            K = Int(Val(TextBox6.Text) * Val(TextBox7.Text) / S) + 1
            ListBox1.Items.Add("Примерное количество громк-лей относительно площади, К = " &
            Format(K, "0") & " шт.")
        Else
            ' The length must be at least the width. The wall and corridor formulas in Расстановка
            ' treat b as the span a sound has to cross.
            MsgBox("Длина помещения (а) д.б. больше его ширины (b)")

            TextBox6.Focus()
            Exit Sub

        End If

        ListBox1.Items.Add("________________________________________________________")
        ListBox1.Items.Add("РЕКОМЕНДАЦИИ ПО РАССТАНОВКЕ ГРОМКОГОВОРИТЕЛЕЙ:")


        ' Расстановка runs only after every check above has passed, so it can rely on ZvD and EffD
        ' from this run.
        Call Расстановка(1)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Call Расстановка(1)
    End Sub

    ''' <summary>
    ''' Works out the ceiling, single-wall, staggered and opposing-wall spacings from the room
    ''' sizes, height, pattern width and ZvD. It redoes the effective range with a floor reflection
    ''' added, picks a layout case from TipG and the room sizes, and lists the spacing and count for
    ''' each layout the range allows. The task argument is not read.
    ''' </summary>
    Public Sub Расстановка(task As Integer)

        Dim a As Double ' длина помещения
        Dim b As Double ' Ширина помещения
        Dim H As Double '(h) Высота потолка или установки громкоговорителя

        Dim Z_daln As Double  ' Уровень прямого сигнала с учетом дальности
        Dim Z_pogl As Double  '  Затухание сигнала из-за поглощения на покрытиях
        Dim Z_otr As Double  '  Прибавка уровня из-за отражений
        Dim Z_rev As Double  ' Уровень отраженного сигнала
        Dim Daln_T As Double  '  Радиус озвучивания без учета отражений
        Dim Daln_L As Double ' Радиус озвучивания с учетом отражений от пола
        Dim Dalnost_sredn As Double   ' Пересчитанная эффективная дальность (потолочный)
        Dim Dalnost_sredn_D As Double  ' Пересчитанная эффективная дальность (настенный)
        Dim Dalnost_sredn_L As Double  ' Расстояние от громкоговорителя до РТ с учетом отражений
        Dim Dalnost_sredn_T As Double  ' Расстояние от громкоговорителя до РТ без учета отражений
        Dim Otr As Double  ' Суммарный уровень от прямого и отраженного сигналов
        Dim Alfa As Double ' Угол падения отраженного сигнала

        Dim Rast_Z2 As Double   ' Координата громк-ля вдоль одной стены
        Dim Dalnost_sredn_2T As Double   ' Расстояние от громк-ля до РТ вдоль одной стены
        Dim Rast_Z1 As Double  ' Координата громк-ля вдоль одной стены с учетом отражений
        Dim Dalnost_sredn_1 As Double   ' Расстояние от громк-ля до РТ вдоль одной стены с учетом отражений
        Dim Rast_Z2L As Double  ' Координата громк-ля при расстановке в шахм порядке
        Dim Dalnost_sredn_2L As Double   ' Расстояние от громк-ля до РТ при расстановке в шахм порядке
        Dim Rast_Z2V As Double  ' Координата громк-ля при расстановке во встречном порядке
        Dim Dalnost_sredn_V As Double   ' Расстояние от громк-ля до РТ при расстановке во встречном порядке

        Dim Sh_parall As Double     ' Шаг расстановки потолочных без учета отражений
        Dim Sh_pol As Double        ' Шаг расстановки потолочных с учетом отражений
        Dim Sh_stena As Double      ' Шаг расстановки вдоль одной стены без учета отражений
        Dim Sh_stena_pol As Double  ' Шаг расстановки вдоль одной стены с учетом отражений
        Dim Sh_shah As Double       ' Шаг расстановки в шахматном порядке
        Dim Sh_vstr As Double       ' Шаг расстановки во встречном порядке
        Dim K_parall As Integer ' количество цепочек громкоговорителей
        Dim K_no_pol As Integer  ' Количество громкоговорителей
        Dim Sl_p_parall As Integer    '  расчетный случай для конкретного помещения
        Dim K_rest As Integer = 0

        ' Flags 0–2 mark direct-sound layouts that passed their range test and 3–5 the reflection
        ' layouts. Only flagged layouts get a speaker count.
        Dim Flag_stena(0 To 5) As Boolean

        '*****************************************************************
        Flag_stena(0) = False            ' Нет расстановки вдоль одной стены
        Flag_stena(1) = False            ' Нет расстановки в шахм порядке вдоль одной стены
        Flag_stena(2) = False            ' Нет расстановки во встречном порядке вдоль одной стены
        Flag_stena(3) = False            'Нет расстановки  вдоль одной стены с учетом отражений от пола
        Flag_stena(4) = False            ' Нет расстановки в шахм порядке вдоль одной стены с учетом отражений от пола
        Flag_stena(5) = False            ' Нет расстановки во встречном порядке вдоль одной стены с учетом отражений от пола
        '*****************************************************
        K_no_pol = 1
        K_parall = 1        'Минимум 1 цепочка
        '*****************************************************
        ИндКарт = 0
        '*****************************************************************
        Sh_parall = Sh_pol = Sh_stena = Sh_stena_pol = Sh_shah = Sh_vstr = 0
        a = Val(TextBox6.Text) ' длина помещения
        b = Val(TextBox7.Text) ' ширина помещения

        TextBox8.Text = TextBox8.Text.Replace(".", ",")
        ' Same comma-to-period swap as in BR_Click_1, so a height such as "3,5" is read as 3.5 and
        ' not cut at the comma.
        H = Val(TextBox8.Text.Replace(",", ".")) 'высота помещения или длина АС на стойке

        '*---------------------------------
        Sl_p_parall = Rast_Z2 = Dalnost_sredn_2T = 0
        Rast_Z1 = Dalnost_sredn_1 = 0
        Rast_Z2L = Dalnost_sredn_2L = 0
        Rast_Z2V = Dalnost_sredn_V = 0
        Z_daln = Z_rev = 0
        Alfa = 0
        Otr = 0
        Z_otr = 0

        ' Level lost at the reflecting surface: K_p = 0.035 gives −10·log10(0.965) = 0.155 dB.
        ' With no surface chosen, K_p is 0 and the loss is 0.
        Z_pogl = -10 * Math.Log10(1 - K_p)
        ' Radius and slant distance to the edge of the footprint 1.5 m below the speaker. H = 3
        ' and 90 degrees give 1.5 m and 1.5/cos 45° = 2.12 m, so the direct spacing is 3.00 m.
        Daln_T = (H - 1.5) * Math.Tan(Val(TextBox3.Text) * Math.PI / 360)
        Dalnost_sredn_T = (H - 1.5) / Math.Cos(Val(TextBox3.Text) * Math.PI / 360)
        Sh_parall = Math.Round(2 * Daln_T, 2)

        ' The floor-reflection variant uses H + 1.5: for H = 3 that gives a radius of 4.5 m, a
        ' path of 6.36 m and a spacing of 9.00 m.
        Daln_L = (H + 1.5) * Math.Tan(Val(TextBox3.Text) * Math.PI / 360)
        Dalnost_sredn_L = (H + 1.5) / Math.Cos(Val(TextBox3.Text) * Math.PI / 360)

        Sh_pol = Math.Round(2 * Daln_L, 2)
        '-****************************************************************

        Z_daln = ZvD - 20 * Math.Log10(Dalnost_sredn_T)

        ' Sqrt of a square is just the radius's absolute value. The angle is that of a ray
        ' reaching the radius after a vertical run of H + 1.5: atan(1.5/4.5) = 18.43°, giving a
        ' reflected path of 4.74 m, so Z_rev = 97.78 − 13.52 − 0.155 = 84.10 dB against a direct
        ' 91.25 dB.
        Alfa = Math.Atan(Math.Sqrt(Daln_T ^ 2) / (H + 1.5))
        Z_rev = ZvD - 20 * Math.Log10((H + 1.5) / (Math.Cos(Alfa))) - Z_pogl

        ' The direct and reflected levels are added as powers, not as decibels. Equal levels gain
        ' 3.01 dB; in the example, 91.25 and 84.10 sum to 92.02 dB, so Z_otr = 0.77 dB.
        Otr = 10 * Math.Log10(10 ^ (0.1 * Z_daln) + 10 ^ (0.1 * Z_rev))
        Z_otr = Otr - Z_daln

        ' Same formula as EffD in BR_Click_1, with the reflection gain added: 22.78 + 0.77 gives
        ' 10^1.1775 + 1 = 16.05 m. The ceiling reflection branch compares this value with
        ' Dalnost_sredn_L.
        Dalnost_sredn = 10 ^ (0.05 * (ZvD -
                                         Val(TextBox4.Text) - Val(TextBox5.Text) + Z_otr)) + 1


        '********************************

        Rast_Z2 = Math.Sqrt((b * Math.Tan(Val(TextBox3.Text) * Math.PI / 360)) ^ 2 - (H - 1.5) ^ 2)

        ' Rast_Z2 is the distance along the wall to where the pattern's half-angle reaches across
        ' width b. If b·tan(half-angle) is below H − 1.5, Math.Sqrt returns NaN, every range
        ' comparison with it is False, and the layout is reported as lacking power. Example: b =
        ' 10, 90 degrees, H = 3 gives 9.89 m along the wall and a 3-D distance of √200 = 14.14 m.
        Dalnost_sredn_2T = Math.Sqrt((H - 1.5) ^ 2 + b ^ 2 + Rast_Z2 ^ 2)

        ' Spacing is twice the reach along the wall; the example gives 19.77 m.
        Sh_stena = Math.Round(2 * Rast_Z2, 2)

        'Вдоль одной стены
        Rast_Z1 = Math.Sqrt((b * Math.Tan(Val(TextBox3.Text) * Math.PI / 360)) ^ 2 - ((H - 1.5) / 2) ^ 2)
        ' Same geometry with half the height term. Its spacing uses four times Rast_Z1: b = 10
        ' gives 9.97 m and a spacing of 39.89 m.
        Dalnost_sredn_1 = Math.Sqrt(((H - 1.5) / 2) ^ 2 + b ^ 2 + Rast_Z1 ^ 2)


        Sh_stena_pol = Math.Round(4 * Rast_Z1, 2)

        'Обычный реальный
        Z_daln = ZvD - 20 * Math.Log10(Dalnost_sredn_2T)

        ' Z_daln was just recomputed for the far point across the room, and the reflection sum is
        ' repeated for that point. Its gain goes into Dalnost_sredn_D, the range used by every
        ' wall reflection test and shown in the horn and wall reports.
        Alfa = Math.Atan(Math.Sqrt(Dalnost_sredn_2T ^ 2 - (H - 1.5) ^ 2) / (H + 1.5))

        Z_rev = ZvD - 20 * Math.Log10((H + 1.5) / Math.Cos(Alfa)) - Z_pogl

        Otr = 10 * Math.Log10(10 ^ (0.1 * Z_daln) + 10 ^ (0.1 * Z_rev))
        Z_otr = Otr - Z_daln

        Dalnost_sredn_D = 10 ^ (0.05 * (ZvD -
                                        Val(TextBox4.Text) - Val(TextBox5.Text) + Z_otr)) + 1

        ' The staggered layout reuses the single-wall reach and distance, so its spacing always
        ' equals Sh_stena.
        Rast_Z2L = Rast_Z2
        Dalnost_sredn_2L = Dalnost_sredn_2T

        Sh_shah = Math.Round(2 * Rast_Z2L, 2)
        'Во встречном порядке
        Rast_Z2V = Math.Sqrt((b / 2 * Math.Tan(Val(TextBox3.Text) * Math.PI / 360)) ^ 2 - (H - 1.5) ^ 2)

        ' Opposing walls each cover half the width. For b = 10, H = 3 and 90 degrees: reach 4.77
        ' m, distance √50 = 7.07 m, spacing 9.54 m.
        Dalnost_sredn_V = Math.Sqrt((H - 1.5) ^ 2 + (b / 2) ^ 2 + Rast_Z2V ^ 2)

        Sh_vstr = Math.Round(2 * Rast_Z2V, 2)
        '*************************************************************
        If TipG = 1 Then    'Потолочный

            ' Ceilings up to h_p (4 m) are case 1 (picture 1), with reflection advised. Higher
            ' ceilings are case 2 (picture 0), with direct-only advised.
            If H <= h_p And TipG = 1 Then 'высоты до h_p
                Sl_p_parall = 1
            End If

            If H > h_p And TipG = 1 Then 'высоты больше h_p
                Sl_p_parall = 2
            End If
            '---------------------------
            If Sl_p_parall = 1 Then

                ListBox1.Items.Add("Помещение: Прямоугольной формы с низкими потолками")

                ListBox1.Items.Add("Расстановку громкоговорителей в данном помещении")

                ListBox1.Items.Add("рекомендуется осуществлять с учетом отражений от пола")

                ИндКарт = 1

            End If

            If Sl_p_parall = 2 Then
                ListBox1.Items.Add("Помещение: Узкий корридор с высокими потолками")
                ListBox1.Items.Add("Для данной высоты потолков, расстановку громкоговорителей")
                ListBox1.Items.Add("рекомендуется осуществлять без учета отражений от пола.")
                ИндКарт = 0
            End If

            ' Direct mode needs EffD to reach the footprint edge, e.g. 14.77 ≥ 2.12. If it falls
            ' short, the routine exits before the count and before Картинка is enabled.
            If RadioButton6.Checked = True Then

                If EffD >= Dalnost_sredn_T Then
                    ListBox1.Items.Add(("Шаг расстановки громкоговорителей без учета отражений: " & Format(Sh_parall, "0.00")) & " м.")

                    If Sh_parall > Kr_sh Then
                        ListBox1.Items.Add(("Шаг расстановки громкоговорителей д.б. не более: " & Kr_sh & " м"))
                    End If

                Else
                    ListBox1.Items.Add("Мощности выбранного громкоговорителя не достаточно.")
                    Exit Sub
                End If
            Else
                'С ОТРАЖЕНИЕМ
                If Chekit = 0 Then
                    ' Reflection mode with no surface picked stops here, since K_p would still
                    ' hold the loss of no surface.
                    ListBox1.Items.Add("Выберите тип отражающей поверхности")
                    ComboBox3.Focus()
                    Exit Sub
                End If
                ' The reflection spacing is accepted when the recomputed range reaches the
                ' reflected path, e.g. 16.05 ≥ 6.36. If it falls short, only a message is added,
                ' and the count below still runs.
                If Dalnost_sredn >= Dalnost_sredn_L Then
                    ListBox1.Items.Add(("Шаг расстановки громоговорителей с учетом отражений: " & Format(Sh_pol, "0.00")) & " м.")

                    If Sh_pol > Kr_sh Then
                        ListBox1.Items.Add("Шаг расстановки громкоговорителей не должен превышать: " & Kr_sh & " м")
                    End If


                Else
                    ListBox1.Items.Add("Мощности выбранного громкоговорителя не достаточно.")

                End If
            End If

            ' Рассчитываем количество громкоговорителей

            If RadioButton6.Checked = True Or Chekit = 0 Then

                ' Mod on Doubles gives a fractional remainder, so each pair of tests rounds up.
                ' Example: b = 10 with a 3 m step gives 10 Mod 3 = 1, so 4 chains. a = 20 gives 7
                ' per chain, 28 in all.
                If b Mod Sh_parall = 0 Then
                    K_parall = Int(b / Sh_parall)
                End If
                If b Mod Sh_parall > 0 Then
                    K_parall = Int(b / Sh_parall) + 1
                End If


                If a Mod Sh_parall = 0 Then
                    K_no_pol = K_parall * Int(a / Sh_parall)
                End If

                If a Mod Sh_parall > 0 Then
                    K_no_pol = K_parall * (Int(a / Sh_parall) + 1)
                End If
            Else
                ' The same rounding up, with the reflection spacing: a 9 m step in a 10 × 20 room
                ' gives 2 chains × 3 = 6 speakers.
                If b Mod Sh_pol = 0 Then
                    K_parall = Int(b / Sh_pol)
                End If
                If b Mod Sh_pol > 0 Then

                    K_parall = Int(b / Sh_pol) + 1

                End If

                If a Mod Sh_pol = 0 Then
                    K_no_pol = K_parall * Int(a / Sh_pol)
                End If
                If a Mod Sh_pol > 0 Then

                    K_no_pol = K_parall * (Int(a / Sh_pol) + 1)
                End If
            End If
            ListBox1.Items.Add("Количество цепочек громкоговорителей: " & Format(K_parall, "0") & " шт.")

            ' With "0.00" and the comma culture, a count of 28 prints as "28,00".
            ListBox1.Items.Add("Количество громоговорителей: " & Format(K_no_pol, "0.00") & " шт.")

        End If
        '*************************************************************
        If TipG = 2 Then  'Настенный
            ' Wall cases by width b: up to 3 m is case 3 (picture 3); up to 6 m case 4 (picture
            ' 2); up to 12 m case 5 (picture 4); above that, case 6 (picture 5).
            If b <= b_1 And TipG = 2 Then
                Sl_p_parall = 3
            End If
            If b > b_1 And b <= b_2 And TipG = 2 Then
                Sl_p_parall = 4
            End If
            If b > b_2 And b <= b_3 And TipG = 2 Then
                Sl_p_parall = 5
            End If
            If b > b_3 And TipG = 2 Then

                Sl_p_parall = 6
            End If
            If Sl_p_parall = 3 Then
                ListBox1.Items.Add("Помещение: Узкое прямоугольное помещение.")
                ListBox1.Items.Add("Расстановку громкоговорителей рекомендуется осуществлять")
                ListBox1.Items.Add("вдоль одной стены с учетом отражений от противоположной")
                ИндКарт = 3
            End If
            If Sl_p_parall = 4 Then
                ListBox1.Items.Add("Помещение: Прямоугольной формы небольшой ширины.")
                ListBox1.Items.Add("Расстановку громкоговорителей рекомендуется осуществлять")
                ListBox1.Items.Add("вдоль одной стены без учета отражений")
                ИндКарт = 2
            End If
            If Sl_p_parall = 5 Then
                ListBox1.Items.Add("Помещение: Прямоугольной формы средней ширины")
                ListBox1.Items.Add("Расстановку громкоговорителей рекомендуется осуществлять")
                ListBox1.Items.Add("по двум стенам в шахматном порядке")
                ListBox1.Items.Add("Возможен учет отражений от пола")
                ИндКарт = 4
            End If
            If Sl_p_parall = 6 Then
                ListBox1.Items.Add("Помещение: Прямоугольной формы больших размеров")
                ListBox1.Items.Add("Расстановку громкоговорителей рекомендуется осуществлять")
                ListBox1.Items.Add("по двум стенам во встречном порядке")
                ListBox1.Items.Add("Возможен учет отражений от пола")
                ИндКарт = 5
            End If
            ' In direct mode, one range test covers both the single-wall and staggered layouts,
            ' because they share the same distance. The opposing layout has its own test against
            ' Dalnost_sredn_V.
            If RadioButton6.Checked = True Then
                'Без учета пола
                If EffD >= Dalnost_sredn_2T Then
                    ' Example: EffD 14.77 ≥ 14.14, so a 19.77 m spacing is listed, followed by the
                    ' 17 m line because 19.77 exceeds Kr_sh.
                    ListBox1.Items.Add(("Шаг расстановки громк-лей вдоль одной стены без учета отражений: " &
                    Format(Sh_stena, "0.00")) & " м.")

                    If Sh_stena > Kr_sh Then
                        ListBox1.Items.Add(
               ("Рекомендованный Шаг расстановки громк-лей: " &
                           Kr_sh & " м"))
                    End If

                    Flag_stena(0) = True 'Разрешаем расстановку вдоль одной стены
                    Flag_stena(1) = True 'Разрешаем расстановку в шахм порядке

                Else
                    ListBox1.Items.Add(
               "Мощности громк-ля для расстановки вдоль одной стены не достаточно.")

                End If

                If EffD >= Dalnost_sredn_V Then
                    ListBox1.Items.Add(("Шаг расстановки громк-лей во встречном направлении без учета отражений: " &
                                              Format(Sh_vstr, "0.00")) & " м.")
                    If Sh_vstr > Kr_sh Then
                        ListBox1.Items.Add(
               ("Рекомендованный Шаг расстановки громк-лей: " &
                           Kr_sh & " м"))
                    End If
                    Flag_stena(2) = True 'Разрешаем расстановку во встречном порядке
                Else
                    ListBox1.Items.Add(
               "Мощности громк-ля для расстановки во встречном направлении не достаточно.")
                End If
            Else
                ' As in the ceiling branch, reflection mode needs a chosen surface before
                ' Dalnost_sredn_D means anything.
                If Chekit = 0 Then
                    ListBox1.Items.Add("Выберите тип отражающей поверхности")
                    ComboBox3.Focus()
                    Exit Sub
                End If

                'С учетом пола
                If Dalnost_sredn_D >= Dalnost_sredn_1 Then
                    ' The three reflection layouts are tested one by one against the same
                    ' recomputed range Dalnost_sredn_D, each against its own distance, so any mix
                    ' of flags 3–5 can be set.
                    ListBox1.Items.Add(("Шаг расстановки громок-лей вдоль одной стены с учетом отражений: " &
                                Format(Sh_stena_pol, "0.00")) & " м.")
                    If Sh_stena_pol > Kr_sh Then
                        ListBox1.Items.Add("Рекомендованный Шаг расстановки громкоговорителей: " & Kr_sh & " м")
                    End If
                    Flag_stena(3) = True 'Разрешаем расстановку вдоль одной стены

                Else
                    ListBox1.Items.Add(
               "Мощности выбранного громк-ля для расстан вдоль одной стены не достаточно.")
                End If

                If Dalnost_sredn_D >= Dalnost_sredn_2L Then
                    ListBox1.Items.Add(("Шаг расстановки гром-лей в шахм порядке с учетом отражений: " &
                                   Format(Sh_shah, "0.00")) & " м.")
                    If Sh_shah > Kr_sh Then
                        ListBox1.Items.Add("Рекомендованный Шаг расстановки громкоговорителей: " & Kr_sh & " м")
                    End If
                    Flag_stena(4) = True 'Разрешаем расстановку в шахм порядке
                Else
                    ListBox1.Items.Add(
                "Мощности громк-ля для расстановки в шахматном порядке не достаточно.")
                End If

                If Dalnost_sredn_D >= Dalnost_sredn_V Then
                    ListBox1.Items.Add(("Шаг расстановки громк-лей во встречном направлении с учетом отражений: " &
                                         Format(Sh_vstr, "0.00")) & " м.")
                    If Sh_vstr > Kr_sh Then
                        ListBox1.Items.Add(
                ("Рекомендованный Шаг расстановки громкоговорителей: " &
                            Kr_sh & " м"))
                    End If
                    Flag_stena(5) = True 'Разрешаем расстановку во встречном порядке
                Else
                    ListBox1.Items.Add(
                 "Мощности громк-ля для расстановки во встречном направлении не достаточно.")
                End If

            End If
            '----------------------------------------
            If RadioButton6.Checked = True Or Chekit = 0 Then
                ' K_no_pol is reused by each layout and printed right away, so each line shows its
                ' own layout's count. Example: a = 20 with a 19.77 m step gives a remainder of
                ' 0.23, so 2 speakers.
                If Flag_stena(0) = True Then

                    If a Mod Sh_stena = 0 Then
                        K_no_pol = Int(a / Sh_stena)

                    End If

                    If a Mod Sh_stena > 0 Then
                        K_no_pol = Int(a / Sh_stena) + 1

                    End If
                    '*************************************************
                    ListBox1.Items.Add("Колво громк-лей для расстановки вдоль одной стены: " & Format(K_no_pol, "0.00") & " шт.")


                End If
                ' Staggered count: twice the full steps, plus one when a remainder is left. With a
                ' 19.77 m step in a 20 m room that is 2·1 + 1 = 3.
                If Flag_stena(1) = True Then

                    If a Mod Sh_shah = 0 Then
                        K_no_pol = 2 * Int(a / Sh_shah)
                    End If

                    If a Mod Sh_shah > 0 Then

                        K_no_pol = 2 * Int(a / Sh_shah) + 1
                    End If

                    ListBox1.Items.Add("Колво громк-лей для расстановки в шахм порядке: " & Format(K_no_pol, "0.00") & " шт.")

                End If
                ' Opposing count puts a speaker on both walls for every started step: 20 m with
                ' 9.54 m steps gives 2·(2 + 1) = 6.
                If Flag_stena(2) = True Then

                    If a Mod Sh_vstr = 0 Then
                        K_no_pol = 2 * Int(a / Sh_vstr)
                    End If

                    If a Mod Sh_vstr > 0 Then

                        K_no_pol = 2 * (Int(a / Sh_vstr) + 1)
                    End If

                    ListBox1.Items.Add("Колво громк-лей для расстановки во встречном направлении: " & Format(K_no_pol, "0.00") & " шт.")

                End If
            Else
                ' Reflection counts use the same rounding rules as the direct ones, but with the
                ' single-wall spacing Sh_stena_pol, four times Rast_Z1.
                If Flag_stena(3) = True Then

                    If a Mod Sh_stena_pol = 0 Then
                        K_no_pol = Int(a / Sh_stena_pol)

                    End If

                    If a Mod Sh_stena_pol > 0 Then
                        K_no_pol = Int(a / Sh_stena_pol) + 1

                    End If
                    '*************************************************
                    ListBox1.Items.Add("Колво громк-лей для расстановки вдоль одной стены: " & Format(K_no_pol, "0.00") & " шт.")


                End If
                If Flag_stena(4) = True Then

                    If a Mod Sh_shah = 0 Then
                        K_no_pol = 2 * Int(a / Sh_shah)
                    End If

                    If a Mod Sh_shah > 0 Then

                        K_no_pol = 2 * Int(a / Sh_shah) + 1
                    End If

                    ListBox1.Items.Add("Колво громк-лей для расстановки в шахм порядке: " & Format(K_no_pol, "0.00") & " шт.")

                End If
                If Flag_stena(5) = True Then

                    If a Mod Sh_vstr = 0 Then
                        K_no_pol = 2 * Int(a / Sh_vstr)
                    End If

                    If a Mod Sh_vstr > 0 Then

                        K_no_pol = 2 * (Int(a / Sh_vstr) + 1)
                    End If

                    ListBox1.Items.Add("Колво громк-лей для расстановки во встречном направлении: " & Format(K_no_pol, "0.00") & " шт.")

                End If

                '---------------------------------------------------------------------
                'рассчитаем новое Эффективное расстояние с учетом отражений от пола
                ListBox1.Items.Add("Пересчитанная Эффективная дальность звучания гр-ля")
                ' Listed only in reflection mode with a surface chosen. This value comes from the
                ' far-corner geometry, not from the ceiling one.
                ListBox1.Items.Add("с учетом отражений от пола составит, D = " &
                      Format(Dalnost_sredn_D, "0.00") & " м")

            End If

        End If


        '**-*************************************************************************
        'расчет расстановки громковорителей для рупорных
        '***************************************************************************
        If TipG = 3 Then
            ' Horn mode gives advice text only; it sets no counts or spacings, and ИндКарт stays
            ' 0.
            ListBox1.Items.Add("При расстановке рупорных громк-лей необходимо ориентироваться")
            ListBox1.Items.Add("на значение ШДН и рассчитанную Эффективную дальность.")
            ListBox1.Items.Add("В силу высокой эффективности, рупорные громкоговорители желательно")
            ListBox1.Items.Add("устанавливать на узкую (в) и ориентировать вдоль длинной (а) стены.")
            ListBox1.Items.Add("Задача же расстановки, при этом, будет сводится к")
            ListBox1.Items.Add("равномерному покрытию всей озвучиваемой поверхности.")
            ' Reached even when no surface was picked, in which case the range shown includes a
            ' surface loss of 0 dB.
            If RadioButton7.Checked = True Then
                ListBox1.Items.Add("Пересчитанная Эффективная дальность звучания с учетом")
                ListBox1.Items.Add("отражений от пола (земли) составит, D = " &
                  Format(Dalnost_sredn_D, "0.00") & " м")
            End If
            ListBox1.Items.Add("Для рекомендаций по расстановке рупорных грмк-лей в помещениях,")
            ListBox1.Items.Add("В типе громкоговорителя установите флаг: 'Настенный'.")
        End If

        Картинка.Enabled = True

    End Sub


    ''' <summary>
    ''' Writes a plain-text report named "Результаты расчета", with no extension, relative to the
    ''' current working directory. It contains the speaker data, room data, calculation conditions,
    ''' every ListBox1 line and a figure number. An existing file with that name is overwritten.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim StrN As Integer
        Dim f As String = ""
        Dim Zag As String = "Результаты расчета"
        ' The name is joined to a relative prefix, so where the file lands depends on the
        ' process's current directory, not on where the program is installed.
        Dim fs As New IO.StreamWriter(".\\" & Zag)

        fs.WriteLine("!!! Электроакустический расчет. Рекомендации по расстановке громкоговорителей !!!")


        fs.WriteLine("---------------------------------------------")
        fs.WriteLine("Параметры выбранного громкоговорителя")
        fs.WriteLine("---------------------------------------------")
        ' The type is taken from the radio buttons, not from TipG; f stays empty if none is
        ' checked.
        If RadioButton1.Checked Then f = "Потолочный"
        If RadioButton2.Checked Then f = "Настенный"
        If RadioButton3.Checked Then f = "Рупорный"


        fs.WriteLine("Тип громкоговорителя: " & f)

        fs.WriteLine("Чувствительность громкоговорителя, SPL = " & Me.TextBox1.Text & " дБ")

        fs.WriteLine("Мощность громкоговорителя, Pвт = " & Me.TextBox2.Text & " Вт")

        fs.WriteLine("Ширина ДН громкоговорителя (на 4кГц), ШДН = " & Me.TextBox3.Text & " град")

        fs.WriteLine("---------------------------------------------")
        fs.WriteLine("Тип и параметры помещения")
        fs.WriteLine("---------------------------------------------")
        ' Only the noise-source lines for the checked option are written; if none of RadioButton8,
        ' RadioButton5 or RadioButton4 is checked, this section is left out.
        If RadioButton8.Checked = True Then
            fs.WriteLine("Шум в помещении выбран исходя из общих рекомендаций")
            fs.WriteLine("Тип озвучиваемого помещения: " & Me.ComboBox1.Text)

            fs.WriteLine("Уровень шума (УШ) в помещении, УШ = " & Me.TextBox4.Text & " дБ")
        End If
        If RadioButton5.Checked = True Then
            fs.WriteLine("Шум в помещении выбран согласно СП 51.13330.2011")
            fs.WriteLine("Тип озвучиваемого помещения: " & Me.ComboBox1.Text)

            fs.WriteLine("Средний уровень шума (УШ) в помещении, УШ = " & Me.TextBox4.Text & " дБА")
        End If
        If RadioButton4.Checked = True Then
            fs.WriteLine("Шум в помещении выбран согласно ГОСТ 12.1.036-81")
            fs.WriteLine("Тип озвучиваемого помещения: " & Me.ComboBox1.Text)

            fs.WriteLine("Средний уровень шума (УШ) в помещении, УШ = " & Me.TextBox4.Text & " дБА")
        End If
        fs.WriteLine("Длина помещения, a = " & Me.TextBox6.Text & " м")
        fs.WriteLine("Ширина помещения, b = " & Me.TextBox7.Text & " м")
        fs.WriteLine("Высота установки громкоговорителя, H = " & Me.TextBox8.Text & " м")

        fs.WriteLine("---------------------------------------------")
        fs.WriteLine("Условия расчета")
        fs.WriteLine("---------------------------------------------")
        fs.WriteLine("Запас звукового давления, ЗД = " & Me.TextBox5.Text & " дБ")


        fs.WriteLine("Расстояние от громкоговорителя до РТ, r = " & Me.TextBox9.Text & " м")


        ' Mirrors the mode test in the calculation: anything other than RadioButton6 is reported
        ' as reflection mode, with the surface and coefficient shown.
        If RadioButton6.Checked = True Then
            fs.WriteLine("Расчет ведется без учета отражений")
        Else
            fs.WriteLine("Расчет ведется с учетом отражений")
            fs.WriteLine("Тип отражающей поверхности: " & Me.ComboBox3.Text)
            fs.WriteLine("Коэффициент поглощения поверхности на 4кГц, Kпогл = " & Me.TextBox10.Text)
        End If

        fs.WriteLine("---------------------------------------------")
        fs.WriteLine("Результаты расчета")
        fs.WriteLine("---------------------------------------------")

        ' Copies the results as they are now, so if an input changed after the last calculation,
        ' this section may be empty.
        For StrN = 0 To ListBox1.Items.Count - 1
            fs.WriteLine(ListBox1.Items.Item(StrN))
        Next
        ' Shifts ИндКарт by one to make a figure number: picture 0 becomes figure 1, and picture 5
        ' becomes figure 6.
        StrN = 0
        If ИндКарт = 0 Then StrN = 1
        If ИндКарт = 1 Then StrN = 2
        If ИндКарт = 2 Then StrN = 3
        If ИндКарт = 3 Then StrN = 4
        If ИндКарт = 4 Then StrN = 5
        If ИндКарт = 5 Then StrN = 6
        fs.WriteLine("---------------------------------------------")
        fs.WriteLine("Схема расстановки: Рис " & StrN & " см. Описание Калькулятора")

        ' Closing flushes the buffered lines to disk before the message names the file.
        fs.Close()
        MsgBox("Данные находятся в файле: " & Zag)
    End Sub


    ''' <summary>
    ''' Swaps ComboBox1 back to the general list. The clear comes first because LoadList1 only
    ''' appends.
    ''' </summary>
    Private Sub RadioButton8_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton8.CheckedChanged
        ComboBox1.Items.Clear()
        Call LoadList1(1)
    End Sub

    ''' <summary>
    ''' Puts the chosen room's level from Shum into TextBox4, the noise value that BR_Click_1
    ''' validates and subtracts.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        Dim i As Integer

        i = ComboBox1.SelectedIndex
        TextBox4.Text = Shum(i)


    End Sub


    ''' <summary>
    ''' Loads the 25-item list from LoadList4; the report labels this option with the dBA text.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged_1(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged

        ComboBox1.Items.Clear()
        Call LoadList4(1)

    End Sub

    ''' <summary>
    ''' Loads the 11 day/night items from LoadList5; Shum indices 0 to 10 now match ComboBox1.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged

        ComboBox1.Items.Clear()
        Call LoadList5(1)
    End Sub

    Private Sub Label37_Click(sender As Object, e As EventArgs) Handles Label37.Click

    End Sub

    Private Sub TextBox8_TextChanged_1(sender As Object, e As EventArgs) Handles TextBox8.TextChanged

    End Sub
End Class
