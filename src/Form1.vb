''' <summary>
''' Shows text documents embedded in the assembly, one per combo box entry, and lets the user search
''' them. Choosing an entry runs the combo handler, which maps the index to one loader; that loader
''' reads one resource as Shift-JIS, keeps it in a slot of t and shows it in TextBox1. The search
''' menu joins every slot filled so far into TextBox1 and looks for a word from the current position
''' onward. Only texts already opened in this session can be searched, because slots stay empty
''' until their entry has been chosen. Form load selects index 2, so slot 0 is filled and shown
''' before the user does anything.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the index raises SelectedIndexChanged; index 2 becomes Case 3 there and runs
        ' tsuusoku, so slot 0 is loaded at start.
        ComboBox1.SelectedIndex = 2
    End Sub

    ''' <summary>
    ''' Upper bound 54 gives 55 slots, 0 to 54; the loaders fill 0 to 53 and the search joins
    ''' exactly those. A slot holds Nothing until its loader first runs, and VB concatenation treats
    ''' Nothing as no text.
    ''' </summary>
    dim t(54) as string
    ''' <summary>
    ''' Combo index 2 (Case 3), slot 0. Every loader below follows this pattern: read a resource
    ''' named Keihou.&lt;name&gt;.txt from this assembly, decode it as Shift-JIS, store the whole
    ''' text in its own slot and show it. Each run rereads the resource and overwrites the slot. If
    ''' the resource name doesn't match an embedded file, GetManifestResourceStream returns Nothing
    ''' and the StreamReader constructor throws, so renaming a resource needs the string changed
    ''' too.
    ''' </summary>
    Private Sub tsuusoku()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.tsuusoku.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        ' ReadToEnd returns the whole text, and the slot keeps it for the search menu, which reads
        ' slots rather than resources.
        t(0) = sr.ReadToEnd
        textbox1.Text = t(0)
        sr.Close()
    End Sub
    
    ''' <summary>
    ''' Combo index 3 (Case 4), slot 1.
    ''' </summary>
    private sub kei()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.kei.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(1) = sr.ReadToEnd
        textbox1.Text =t(1)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 4 (Case 5), slot 2.
    ''' </summary>
    private sub kikankeisan()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.kikankeisan.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(2) = sr.ReadToEnd
        textbox1.Text =t(2)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 5 (Case 6), slot 3.
    ''' </summary>
    private sub keinoshikkouyuuyo()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.keinoshikkouyuuyo.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(3)=sr.ReadToEnd
        textbox1.Text =t(3)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 6 (Case 7), slot 4.
    ''' </summary>
    private sub karisyakuhou()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.karisyakuhou.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(4)=sr.ReadToEnd
        textbox1.Text =t(4)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 7 (Case 8), slot 5.
    ''' </summary>
    private sub keinojikou()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.keinojikou.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(5)=sr.ReadToEnd
        textbox1.Text = t(5)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 8 (Case 9), slot 6.
    ''' </summary>
    private sub hanzainofuseiritsu()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.hanzainofuseiritsu.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(6)=sr.ReadToEnd
        textbox1.Text = t(6)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 9 (Case 10), slot 7.
    ''' </summary>
    private sub misuizai()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.misuizai.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(7)=sr.ReadToEnd
        textbox1.Text = t(7)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 10 (Case 11), slot 8.
    ''' </summary>
    private sub kengouzai()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.kengouzai.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(8)=sr.ReadToEnd
        textbox1.Text =t(8)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 11 (Case 12), slot 9.
    ''' </summary>
    private sub ruihan()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.ruihan.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(9)=sr.ReadToEnd
        textbox1.Text =t(9)
        sr.Close()
    End Sub

    ''' <summary>
    ''' Combo index 12 (Case 13), slot 10.
    ''' </summary>
    private sub kyouhan()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.kyouhan.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(10)=sr.ReadToEnd
        textbox1.Text = t(10)
        sr.Close()
    End Sub

    ''' <summary>
    ''' Combo index 13 (Case 14), slot 11.
    ''' </summary>
    private sub syakuryou()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.syakuryou.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(11)=sr.ReadToEnd
        textbox1.Text =t(11)
        sr.Close()
    End Sub

    ''' <summary>
    ''' Combo index 14 (Case 15), slot 12; this is the last loader where slot equals case minus 3.
    ''' </summary>
    private sub kajyuugenkei()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.kajyuugenkei.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(12)=sr.ReadToEnd
        textbox1.Text = t(12)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 18 (Case 19), slot 13; from here on, slot equals case minus 6, because Cases 16
    ''' to 18 load nothing.
    ''' </summary>
    private sub sakujyo()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.sakujyo.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(13)=sr.ReadToEnd
        textbox1.Text = t(13)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 19 (Case 20), slot 14.
    ''' </summary>
    private sub nairan()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.nairan.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(14)=sr.ReadToEnd
        textbox1.Text = t(14)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 20 (Case 21), slot 15.
    ''' </summary>
    private sub gaikan()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.gaikan.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(15)=sr.ReadToEnd
        textbox1.Text =t(15)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 21 (Case 22), slot 16.
    ''' </summary>
    private sub kokkou()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.kokkou.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(16)=sr.ReadToEnd
        textbox1.Text =t(16)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 22 (Case 23), slot 17.
    ''' </summary>
    private sub koumunoshikkou()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.koumunoshikkou.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(17)=sr.ReadToEnd
        textbox1.Text =t(17)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 23 (Case 24), slot 18.
    ''' </summary>
    private sub tousou()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.tousou.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(18)=sr.ReadToEnd
        textbox1.Text = t(18)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 24 (Case 25), slot 19.
    ''' </summary>
    private sub hanninintoku()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.hanninintoku.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(19)=sr.ReadToEnd
        textbox1.Text =t(19)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 25 (Case 26), slot 20.
    ''' </summary>
    private sub souran()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.souran.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(20)=sr.ReadToEnd
        textbox1.Text = t(20)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 26 (Case 27), slot 21.
    ''' </summary>
    private sub houka()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.houka.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(21)=sr.ReadToEnd
        textbox1.Text =t(21)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 27 (Case 28), slot 22.
    ''' </summary>
    private sub syussui()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.syussui.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(22)=sr.ReadToEnd
        textbox1.Text =t(22)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 28 (Case 29), slot 23.
    ''' </summary>
    private sub ourai()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.ourai.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(23)= sr.ReadToEnd
        textbox1.Text =t(23)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 29 (Case 30), slot 24.
    ''' </summary>
    private sub jyuukyo()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.jyuukyo.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(24)=sr.ReadToEnd
        textbox1.Text = t(24)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 30 (Case 31), slot 25.
    ''' </summary>
    private sub himitsu()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.himitsu.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(25)=sr.ReadToEnd
        textbox1.Text = t(25)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 31 (Case 32), slot 26.
    ''' </summary>
    private sub ahen()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.ahen.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(26)=sr.ReadToEnd
        textbox1.Text =t(26)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 32 (Case 33), slot 27.
    ''' </summary>
    private sub inryousui()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.inryousui.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(27)=sr.ReadToEnd
        textbox1.Text = t(27)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 33 (Case 34), slot 28.
    ''' </summary>
    private sub tsuuka()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.tsuuka.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(28)=sr.ReadToEnd
        textbox1.Text = t(28)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 34 (Case 35), slot 29.
    ''' </summary>
    private sub bunsyugizou()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.bunsyugizou.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(29)=sr.ReadToEnd
        textbox1.Text = t(29)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 35 (Case 36), slot 30.
    ''' </summary>
    private sub yuukasyouken()
        Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.yuukasyouken.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(30)=sr.ReadToEnd
        textbox1.Text = t(30)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 36 (Case 37), slot 31.
    ''' </summary>
    private sub shiharaiyou()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.shiharaiyou.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(31)=sr.ReadToEnd
        textbox1.Text = t(31)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 37 (Case 38), slot 32.
    ''' </summary>
    private sub insyougizou()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.insyougizou.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(32)=sr.ReadToEnd
        textbox1.Text = t(32)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 38 (Case 39), slot 33.
    ''' </summary>
    private sub gisyou()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.gisyou.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(33)=sr.ReadToEnd
        textbox1.Text = t(33)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 39 (Case 40), slot 34.
    ''' </summary>
    private sub kyogi()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.kyogi.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(34)=sr.ReadToEnd
        textbox1.Text = t(34)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 40 (Case 41), slot 35.
    ''' </summary>
    private sub waisetsu()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.waisetsu.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(35)=sr.ReadToEnd
        textbox1.Text = t(35)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 41 (Case 42), slot 36.
    ''' </summary>
    private sub tobaku()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.tobaku.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(36)=sr.ReadToEnd
        textbox1.Text = t(36)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 42 (Case 43), slot 37.
    ''' </summary>
    private sub reihai()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.reihai.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(37)=sr.ReadToEnd
        textbox1.Text = t(37)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 43 (Case 44), slot 38.
    ''' </summary>
    private sub osyoku()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.osyoku.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(38)=sr.ReadToEnd
        textbox1.Text = t(38)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 44 (Case 45), slot 39.
    ''' </summary>
    private sub satsujin()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.satsujin.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(39)=sr.ReadToEnd
        textbox1.Text = t(39)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 45 (Case 46), slot 40.
    ''' </summary>
    private sub syougai()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.syougai.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(40)=sr.ReadToEnd
        textbox1.Text = t(40)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 46 (Case 47), slot 41.
    ''' </summary>
    private sub kashitsu()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.kashitsu.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(41)=sr.ReadToEnd
        textbox1.Text = t(41)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 47 (Case 48), slot 42.
    ''' </summary>
    private sub datai()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.datai.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(42)=sr.ReadToEnd
        textbox1.Text = t(42)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 48 (Case 49), slot 43.
    ''' </summary>
    private sub iki()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.iki.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(43)=sr.ReadToEnd
        textbox1.Text = t(43)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 49 (Case 50), slot 44.
    ''' </summary>
    private sub taiho()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.taiho.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(44)=sr.ReadToEnd
        textbox1.Text = t(44)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 50 (Case 51), slot 45.
    ''' </summary>
    private sub kyouhaku()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.kyouhaku.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(45)=sr.ReadToEnd
        textbox1.Text = t(45)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 51 (Case 52), slot 46.
    ''' </summary>
    private sub ryakusyu()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.ryakusyu.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(46)=sr.ReadToEnd
        textbox1.Text = t(46)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 52 (Case 53), slot 47.
    ''' </summary>
    private sub meiyo()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.meiyo.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(47)=sr.ReadToEnd
        textbox1.Text = t(47)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 53 (Case 54), slot 48.
    ''' </summary>
    private sub shinyou()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.shinyou.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(48)=sr.ReadToEnd
        textbox1.Text = t(48)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 54 (Case 55), slot 49.
    ''' </summary>
    private sub settou()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.settou.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(49)=sr.ReadToEnd
        textbox1.Text = t(49)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 55 (Case 56), slot 50.
    ''' </summary>
    private sub sagi()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.sagi.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(50)=sr.ReadToEnd
        textbox1.Text = t(50)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 56 (Case 57), slot 51.
    ''' </summary>
    private sub ouryou()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.ouryou.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(51)=sr.ReadToEnd
        textbox1.Text = t(51)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 57 (Case 58), slot 52.
    ''' </summary>
    private sub touhin()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.touhin.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(52)=sr.ReadToEnd
        textbox1.Text = t(52)
        sr.Close()
    End sub

    ''' <summary>
    ''' Combo index 58 (Case 59), the last entry, slot 53; the search joins slots up to this one.
    ''' </summary>
    private sub haki()
    Dim asm As System.Reflection.Assembly
        asm = System.Reflection.Assembly.GetExecutingAssembly
        Dim sr As New System.IO.StreamReader(asm.GetManifestResourceStream("Keihou.haki.txt"), _
            System.Text.Encoding.GetEncoding("shift-jis"))
        t(53)=sr.ReadToEnd
        textbox1.Text = t(53)
        sr.Close()
    End sub

    ''' <summary>
    ''' Maps the chosen combo entry to its loader, which replaces the shown text and refreshes that
    ''' slot. Choosing the same entry again does not raise this event, so the text is not reread
    ''' then.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim lc As Byte
        ' The case number is the index plus 1, so index 2 gives Case 3. With no selection the
        ' index is -1, lc becomes 0, no case matches and nothing changes. The value has to stay
        ' within 0 to 255 to fit in a Byte.
        lc = ComboBox1.SelectedIndex + 1
        ' VB Select Case runs only the first matching case and never falls through, so the empty
        ' cases really do nothing.
        Select Case lc
            ' Cases 1 and 2 (combo indexes 0 and 1) have no loader; choosing them leaves the
            ' previous text in the box.
            Case 1
            Case 2
            Case 3
                ' For Cases 3 to 15 the slot filled is the case minus 3; for example, Case 10
                ' fills slot 7.
                Call tsuusoku()
            Case 4
                Call kei()
            Case 5
                Call kikankeisan()
            Case 6
                call keinoshikkouyuuyo()
            Case 7
                Call karisyakuhou()
            Case 8
                Call keinojikou()
            Case 9
                Call hanzainofuseiritsu()
            Case 10
                Call misuizai()
            Case 11
                Call kengouzai()
            Case 12
                Call ruihan()
            Case 13
                Call kyouhan()
            Case 14
                Call syakuryou()
            Case 15
                Call kajyuugenkei()
            ' Cases 16, 17 and 18 (combo indexes 15 to 17) load nothing, which is why later slots
            ' are offset by 6 instead of 3.
            Case 16
            Case 17
            Case 18
            Case 19
                ' For Cases 19 to 59 the slot filled is the case minus 6; for example, Case 45
                ' fills slot 39.
                call sakujyo()
            Case 20
                call nairan()
            Case 21
                Call gaikan()
            Case 22
                call kokkou()
            Case 23
                call koumunoshikkou()
            Case 24
                call tousou()
            Case 25
                call hanninintoku()
            Case 26
                call souran()
            Case 27
                Call houka()
            Case 28
                call syussui()
            Case 29
                Call ourai()
            Case 30
                call jyuukyo()
            Case 31
                Call himitsu()
            Case 32
                Call ahen()
            Case 33
                Call inryousui()
            Case 34
                Call tsuuka()
            Case 35
                ' Calling without the Call keyword has the same effect as the other cases.
                bunsyugizou()
            Case 36
                call yuukasyouken()
            Case 37
                call shiharaiyou()
            Case 38
                call insyougizou()
            Case 39
                Call gisyou()
            Case 40
                Call kyogi()
            Case 41
                call waisetsu()
            Case 42
                Call tobaku()
            Case 43
                Call reihai()
            Case 44
                Call osyoku()
            Case 45
                call satsujin()
            Case 46
                call syougai()
            Case 47
                call kashitsu()
            Case 48
                call datai()
            Case 49
                call iki()
            Case 50
                Call taiho()
            Case 51
                Call kyouhaku()
            case 52
                call ryakusyu()
            case 53
                call meiyo()
            case 54
                Call shinyou()
            case 55
                call settou()
            case 56
                Call sagi()
            case 57
                call ouryou()
            case 58
                Call touhin()
            case 59
                ' Indexes past 58 match no case and leave the text unchanged.
                call haki()
        End Select
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Closes this form, which also ends the form's menu handling.
        Close()
    End Sub

    ''' <summary>
    ''' Searches every loaded text for a word typed by the user, starting just after the current
    ''' caret or selection. It swaps the box's content for all filled slots joined in slot order,
    ''' then shifts the start position so it still points into the text that was on screen. The
    ''' joined text stays in the box afterwards. On a later search the whole box is found at offset
    ''' 0, so the search carries on from the last match.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        '検索メニュークリック
        Dim sp As Integer   'テキスト内の現在位置
        Dim src As String   '検索する語を格納する
        Dim pos As Integer  '検索した位置を格納する
        ' This is read before the text box is replaced below, so it is an offset into the text
        ' shown before the search; it is moved below by where that text starts in the joined text.
        ' After a match, the search starts past it, so searching the same word again finds the
        ' next match.
        sp = TextBox1.SelectionStart + TextBox1.SelectionLength        '現在位置を格納
        ' Keeps the on-screen text so that its place in the joined text can be found after the box
        ' is replaced.
        Dim shown As String = TextBox1.Text
        ' InputBox returns an empty string both when the user cancels and when nothing is entered,
        ' so the length check below handles both.
        src = InputBox("検索する語", _
            , _
            , _
            -1, _
            -1 _
            )
        '入力ボックスを表示し、検索する語を取得する
        If src.Length = 0 Then
            '語の長さが０であれば何もしない
            Exit Sub
        End If
        ' The join follows slot order, not the order in which entries were viewed, and slots never
        ' loaded add nothing. The displayed text is replaced here, before its offset is needed on
        ' the next line.
        TextBox1.Text = t(0) & t(1) & t(2) & t(3) & t(4) & t(5) & _
        t(6) & t(7) & t(8) & t(9) & t(10) & t(11) & t(12) & t(13) & _
        t(14) & t(15) & t(16) & t(17) & t(18) & t(19) & t(20) & _
        t(21) & t(22) & t(23) & t(24) & t(25) & t(26) & t(27) & t(28) & _
        t(29) & t(30) & t(31) & t(32) & t(33) & t(34) & t(35) & t(36) & _
        t(37) & t(38) & t(39) & t(40) & t(41) & t(42) & t(43) & t(44) & _
        t(45) & t(46) & t(47) & t(48) & t(49) & t(50) & t(51) & t(52) & t(53)
        ' Example: slot 0 holds 100 characters, slots 1 and 2 are empty, slot 3 is on screen and
        ' the caret is at 10 with no selection. The joined text starts slot 3 at 100, so sp
        ' becomes 110. If the same text also appears earlier in the join, the first copy is used.
        ' An empty shown text is found at 0.
        sp += TextBox1.Text.IndexOf(shown, StringComparison.Ordinal)
        ' This overload compares using the current culture, unlike the ordinal lookup above. A -1
        ' result sends control to the not-found message, and the selection and joined text stay as
        ' they are.
        pos = TextBox1.Text.IndexOf(src, sp)
        '開始位置以降のテキストボックスに入力された値と
        '検索する語と一致する位置を取得する
        If pos > -1 Then
            '検索された場合
            TextBox1.Select(pos, src.Length)
            '検索された場所のテキストを選択させる
            TextBox1.ScrollToCaret()
            'カーソルの位置まで表示をスクロールさせる
        Else
            'メッセージボックスを表示する
            MessageBox.Show(src + "が見つかりません", _
                 "検索")
        End If
    End Sub
End Class
