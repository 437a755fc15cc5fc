''' <summary>
''' Holds the game's shared state as module-level fields: the player's four Long stats, four
''' matching E-prefixed stats, a sixteen-slot Weapon array, Byte counters and Boolean flags,
''' sixteen-slot Long and String arrays, and the ore, material and opponent tables. StoneSet and
''' SubStoneSet copy fixed values into whatever Stone or SubStone array they receive. The private
''' Reset hands them the module's own Kouseki and Sozai, so both catalogues are filled in place.
''' EParaSet fills an eighty-entry EPara array with fixed names and weapon types, and scales every
''' numeric field by the clear count it parses from main1.clear.Text. That text must already hold
''' the intended count when the method is called.
''' </summary>
Module Module1
    ''' <summary>
    ''' The player's four stats start at 100 each. The E-prefixed fields below have no initializer
    ''' and start at 0.
    ''' </summary>
    Public Kin As Long = 100
    ''' <summary>
    ''' Gi, Tai and Syun are Long like Kin, the same type as the EPara stat fields EParaSet fills,
    ''' so an opponent value copied into one of them needs no narrowing conversion.
    ''' </summary>
    Public Gi As Long = 100
    Public Tai As Long = 100
    Public Syun As Long = 100
    ''' <summary>
    ''' Zero until assigned. Unlike Kin, Gi, Tai and Syun they have no starting value.
    ''' </summary>
    Public EKin As Long
    ''' <summary>
    ''' EParaSet writes only the EKin, EGi, ETai and ESyun inside each EPara record, never these
    ''' module fields, so filling EData leaves these four at 0. An opponent's stats reach them only
    ''' if other code copies them from an EData entry.
    ''' </summary>
    Public EGi As Long
    Public ETai As Long
    Public ESyun As Long

    ''' <summary>
    ''' Starts at 0.
    ''' </summary>
    Public Wmake As Integer = 0
    ''' <summary>
    ''' VB array bounds are inclusive, so each (15) declaration gives 16 slots, indexes 0 to 15.
    ''' </summary>
    Public Buki(15) As Weapon
    ''' <summary>
    ''' Sixteen slots. StoneSet writes indexes 0 to 14.
    ''' </summary>
    Public Kouseki(15) As Stone
    ''' <summary>
    ''' Byte fields hold only 0 to 255, and converting a larger or negative value into them throws
    ''' OverflowException.
    ''' </summary>
    Public Action As Byte
    ''' <summary>
    ''' Starts at 1, while BukiY starts at 3 and KouY, SozaiY and UriY start at 2.
    ''' </summary>
    Public YokouLV As Byte = 1
    ''' <summary>
    ''' Like Action, these are Byte, so a counter at 255 cannot be raised again without
    ''' OverflowException. BukiY starting at 3 leaves 252 steps of room, and the 2-valued counters
    ''' leave 253.
    ''' </summary>
    Public BukiY As Byte = 3
    Public KouY As Byte = 2
    Public SozaiY As Byte = 2
    Public UriY As Byte = 2
    ''' <summary>
    ''' Six slots, indexes 0 to 5, all written by SubStoneSet.
    ''' </summary>
    Public Sozai(5) As SubStone
    ''' <summary>
    ''' Both flags start False.
    ''' </summary>
    Public kobitF As Boolean = False
    Public godF As Boolean = False
    ''' <summary>
    ''' Nedan and Mise have 16 slots each, the same index range as Buki and Kouseki.
    ''' </summary>
    Public Nedan(15) As Long
    ''' <summary>
    ''' Mise elements start as Nothing rather than as strings, so calling a member such as Length on
    ''' an unfilled slot throws NullReferenceException. Nedan slots start at 0.
    ''' </summary>
    Public Mise(15) As String
    Public SSub As Byte
    ''' <summary>
    ''' KGenkai is Integer, the same type as the Genkai fields of Stone and SubStone. The largest
    ''' Genkai in either table, Kouseki(14)'s 100000, fits with wide room, since Integer reaches
    ''' 2147483647.
    ''' </summary>
    Public KGenkai As Integer
    ''' <summary>
    ''' Eighty opponent records, indexes 0 to 79. Until EParaSet runs, every field holds its
    ''' default: Nothing for the names and 0 for the stats.
    ''' </summary>
    Public EData(79) As EPara
    ''' <summary>
    ''' Reloads both material catalogues from the fixed tables. Until StoneSet has run on Kouseki
    ''' and SubStoneSet on Sozai, their elements hold default structure values: Name is Nothing and
    ''' the numbers are 0.
    ''' </summary>
    Private Sub Reset()
        ' Passing Kouseki hands StoneSet the module's own array reference, so every write lands in
        ' the shared table. Index 15 is not touched and keeps whatever it held before, which is
        ' the default structure value unless other code wrote it.
        StoneSet(Kouseki)
        ' Sozai is filled the same way. The two calls work on different arrays and neither reads
        ' the other's, so swapping their order gives the same result.
        SubStoneSet(Sozai)
    End Sub
    ''' <summary>
    ''' Fills Kouseki indexes 0 to 14 in place. Indexes 0 to 13 form pairs of a base ore and its
    ''' （レア） entry, and index 14 stands alone. The rare entry has a higher Genkai but the same
    ''' SWeight and Housyutu as its base. Housyutu runs from 0 to 7, one value per pair, and rises
    ''' with the index. The caller's array gets the values even though it is passed ByVal, because
    ''' the array reference is shared.
    ''' </summary>
    Public Sub StoneSet(ByVal kouseki() As Stone)
        kouseki(0).Name = "鉄鉱石"
        kouseki(0).Genkai = 1500
        kouseki(0).SWeight = 1
        ' For every index 0 to 14, Housyutu equals the index divided by 2 with the remainder
        ' dropped: 0 \ 2 = 0 here, 9 \ 2 = 4 for rare adamantite, and 14 \ 2 = 7 for the last
        ' entry. Keep that relation if an entry is inserted or the pairs are reordered.
        kouseki(0).Housyutu = 0

        ' Rare variant of index 0: Genkai doubles from 1500 to 3000, and SWeight and Housyutu stay
        ' the same.
        kouseki(1).Name = "鉄鉱石（レア）"
        kouseki(1).Genkai = 3000
        ' Iron ore and its rare entry both have SWeight 1, the lowest in the table. Kouseki(14)'s
        ' 30 is thirty times this value.
        kouseki(1).SWeight = 1
        kouseki(1).Housyutu = 0

        ' Genkai does not rise with the index across pairs. The base ore here (2500) sits below
        ' the rare entry of the previous pair (3000).
        kouseki(2).Name = "鋼鉄石"
        kouseki(2).Genkai = 2500
        ' SWeight 2 here is double iron's 1, yet the rare iron just before it still has the higher
        ' Genkai, 3000 against 2500. Neither field can be inferred from the other by position.
        kouseki(2).SWeight = 2
        kouseki(2).Housyutu = 1
        kouseki(3).Name = "鋼鉄石（レア）"
        ' Rare steel adds 1500 to its base, 2500 to 4000. That is the same gap as iron (1500 to
        ' 3000) and mithril (3500 to 5000). The later pairs use gaps of 2000, 5000, 5000 and 7000.
        kouseki(3).Genkai = 4000
        kouseki(3).SWeight = 2
        kouseki(3).Housyutu = 1
        kouseki(4).Name = "ミスリル"
        kouseki(4).Genkai = 3500
        kouseki(4).SWeight = 5
        kouseki(4).Housyutu = 2

        kouseki(5).Name = "ミスリル（レア）"
        ' Rare mithril's Genkai of 5000 equals the base オリハルコン entry at index 6, so two different
        ' ores share this value.
        kouseki(5).Genkai = 5000
        kouseki(5).SWeight = 5
        kouseki(5).Housyutu = 2

        kouseki(6).Name = "オリハルコン"
        ' Genkai 5000 duplicates index 5, so a search by Genkai alone can match two entries. Every
        ' Name in the table is distinct, so look up by index or by Name.
        kouseki(6).Genkai = 5000
        ' SWeight drops from 5 at indexes 4 and 5 to 3 here, even though Genkai and Housyutu keep
        ' rising. SWeight does not follow the index order.
        kouseki(6).SWeight = 3
        kouseki(6).Housyutu = 3
        kouseki(7).Name = "オリハルコン（レア）"
        ' This pair's rare gap is 2000, 5000 to 7000. It is the only pair with that gap.
        kouseki(7).Genkai = 7000
        kouseki(7).SWeight = 3
        kouseki(7).Housyutu = 3

        kouseki(8).Name = "アダマンタイト"
        kouseki(8).Genkai = 9000
        ' SWeight 10 is above the 6 given to the crystal pair at indexes 10 and 11. This is a
        ' second place where SWeight falls as the index rises.
        kouseki(8).SWeight = 10
        kouseki(8).Housyutu = 4
        kouseki(9).Name = "アダマンタイト（レア）"
        ' The rare gap jumps to 5000 here, 9000 to 14000, and the crystal pair repeats it exactly,
        ' 10000 to 15000.
        kouseki(9).Genkai = 14000
        kouseki(9).SWeight = 10
        kouseki(9).Housyutu = 4

        kouseki(10).Name = "クリスタル"
        ' Crystal's base Genkai of 10000 sits below rare adamantite's 14000 at index 9. This again
        ' shows that Genkai is ordered within a pair but not across pairs.
        kouseki(10).Genkai = 10000
        kouseki(10).SWeight = 6
        kouseki(10).Housyutu = 5
        kouseki(11).Name = "クリスタル（レア）"
        kouseki(11).Genkai = 15000
        kouseki(11).SWeight = 6
        kouseki(11).Housyutu = 5

        kouseki(12).Name = "黒曜石"
        kouseki(12).Genkai = 18000
        kouseki(12).SWeight = 15
        kouseki(12).Housyutu = 6
        kouseki(13).Name = "黒曜石（レア）"
        ' The obsidian gap of 7000, 18000 to 25000, is the largest rare bonus of the seven pairs.
        ' Its rare Genkai is still only a quarter of index 14's 100000.
        kouseki(13).Genkai = 25000
        kouseki(13).SWeight = 15
        kouseki(13).Housyutu = 6

        kouseki(14).Name = "極光石"
        ' Genkai 100000 is far above every other ore, the next highest being 25000, and still fits
        ' the Integer field.
        kouseki(14).Genkai = 100000
        ' SWeight 30 is twice obsidian's 15 and the largest in the table. Index 14 leads in all
        ' three numeric fields.
        kouseki(14).SWeight = 30
        ' Housyutu 7 is the highest value StoneSet writes, far inside the Byte range of 0 to 255.
        kouseki(14).Housyutu = 7
    End Sub
    ''' <summary>
    ''' Fills all six Sozai slots, 0 to 5. Unlike the ore table, Genkai and SWeight here are
    ''' negative for some entries, and SWeight is fractional, so these values are not limited to
    ''' positive or whole amounts.
    ''' </summary>
    Public Sub SubStoneSet(ByVal sozai() As SubStone)
        sozai(0).Name = "鉄くず"
        ' The first material has a positive Genkai with a positive SWeight. In every entry of this
        ' table the two fields share a sign: positive at indexes 0, 2, 4 and 5 and negative at 1
        ' and 3.
        sozai(0).Genkai = 50
        ' 0.05 is stored as the nearest binary Double, not as an exact decimal. Adding such
        ' weights can leave a tiny remainder, so a total of twenty of them may not compare equal
        ' to exactly 1.
        sozai(0).SWeight = 0.05
        sozai(1).Name = "軽石"
        ' Both fields are below zero here, as they are at index 3.
        sozai(1).Genkai = -30
        ' SWeight -0.02 is the smallest-magnitude weight in either table. Adding this material
        ' lowers a weight total and never raises it.
        sozai(1).SWeight = -0.02
        sozai(2).Name = "重量石"
        ' The ratio of Genkai to SWeight is not fixed across entries. Here it is 400 / 0.3, about
        ' 1333, against 50 / 0.05 = 1000 at index 0 and 300 / 0.1 = 3000 at index 5.
        sozai(2).Genkai = 400
        sozai(2).SWeight = 0.3
        sozai(3).Name = "飛翔石"
        sozai(3).Genkai = -150
        ' At -150 and -0.2, this entry has the largest negative values in the table. Both fields
        ' are three times the size of index 1's negatives for Genkai and ten times for SWeight.
        sozai(3).SWeight = -0.2

        sozai(4).Name = "ダイヤ"
        ' These two numbers equal the ones StoneSet gives Kouseki(0), Genkai 1500 and SWeight 1,
        ' though the tables are separate arrays of different structures.
        sozai(4).Genkai = 1500
        sozai(4).SWeight = 1
        sozai(5).Name = "エーテル鋼"
        sozai(5).Genkai = 300
        ' SWeight 0.1 is, like 0.05 and 0.3, not exactly representable as a Double. Expect small
        ' rounding in sums that include it.
        sozai(5).SWeight = 0.1

    End Sub
    ''' <summary>
    ''' Weapon is a value type. Reading an element of Buki into a variable copies all its fields, so
    ''' changes to that copy do not reach the array. Change the element through its index, or assign
    ''' the copy back.
    ''' </summary>
    Public Structure Weapon
        ''' <summary>
        ''' Dim inside a Structure declares a Public field, so every field of Weapon, Stone,
        ''' SubStone and EPara can be read and written from any code. On an unfilled Buki element,
        ''' Name starts as Nothing.
        ''' </summary>
        Dim Name As String
        Dim WType As String
        ''' <summary>
        ''' AttackP is Long, the same type as EPara.WAP, so a weapon built from an opponent record
        ''' keeps the full scaled attack value without conversion.
        ''' </summary>
        Dim AttackP As Long
        ''' <summary>
        ''' Jyuryo is Double like EPara.WW, so a copied weight such as 2.55 keeps its fraction.
        ''' Assigning it to an Integer or Long field would round it.
        ''' </summary>
        Dim Jyuryo As Double
        ''' <summary>
        ''' Taikyu is Integer, not Long like AttackP and Hyouka. Values above 2147483647 throw
        ''' OverflowException when assigned.
        ''' </summary>
        Dim Taikyu As Integer
        Dim WNO As String
        ''' <summary>
        ''' Hyouka is Long and starts at 0 on each element of Buki until code sets it.
        ''' </summary>
        Dim Hyouka As Long
    End Structure
    ''' <summary>
    ''' Also a value type. StoneSet writes fields through kouseki(i), which changes the array
    ''' element itself rather than a copy. Genkai is Integer, SWeight is Double and Housyutu is
    ''' Byte, so Housyutu holds only 0 to 255.
    ''' </summary>
    Public Structure Stone
        Dim Name As String
        ''' <summary>
        ''' Genkai is Integer. StoneSet's largest value, 100000, and its smallest, 1500, are both
        ''' positive, while the SubStone values can go below zero.
        ''' </summary>
        Dim Genkai As Integer
        Dim SWeight As Double
        Dim Housyutu As Byte

    End Structure
    ''' <summary>
    ''' Same fields as Stone without Housyutu. The SubStoneSet values put negative numbers in
    ''' both Genkai and SWeight, and fractions in SWeight.
    ''' </summary>
    Public Structure SubStone
        Dim Name As String
        ''' <summary>
        ''' SubStone.Genkai is Integer as in Stone but carries negative values, down to -150 at
        ''' Sozai(3). A sum of a Stone and SubStone Genkai can therefore fall below the ore's own
        ''' value.
        ''' </summary>
        Dim Genkai As Integer
        Dim SWeight As Double

    End Structure
    ''' <summary>
    ''' One opponent record. The stat fields share names with the module-level EKin, EGi, ETai and
    ''' ESyun, but here they are separate values for each entry. WW is Double because the base
    ''' weights include fractions such as 1.55. The other numbers are Long, which holds every
    ''' product EParaSet makes for ordinary clear counts.
    ''' </summary>
    Public Structure EPara
        Dim Name As String
        Dim WName As String
        ''' <summary>
        ''' VB identifiers ignore case, so Wtype here and WType in Weapon are the same name to the
        ''' compiler. Each is still a separate field of its own structure.
        ''' </summary>
        Dim Wtype As String
        Dim WAP As Long
        ''' <summary>
        ''' WW is the only EPara field EParaSet does not multiply. It adds the clear count to a
        ''' fractional base, so it stays Double rather than being rounded to a whole number.
        ''' </summary>
        Dim WW As Double
        ''' <summary>
        ''' Inside EPara these four names mean the record's own fields. A bare EKin elsewhere in the
        ''' module refers to the module-level field, which is why EParaSet always qualifies them as
        ''' EData(i).EKin and so on.
        ''' </summary>
        Dim EKin As Long
        Dim EGi As Long
        Dim ETai As Long
        Dim ESyun As Long
    End Structure
    ''' <summary>
    ''' Fills all eighty entries of the array it receives, indexes 0 to 79, so that array needs at
    ''' least 80 slots. The parameter has the same name as the module field and hides it inside this
    ''' method. The module-level EData changes only when it is the array passed in. An array is
    ''' passed as a reference even ByVal, so the element assignments land in the caller's array.
    ''' </summary>
    Public Sub EParaSet(ByVal EData() As EPara)
        ' Weapon types follow a fixed cycle by index. Index Mod 10 values 0 to 9 are always 短刀,
        ' 手斧, 槍, 細剣, 長剣, 刀, 薙刀, 太刀, 大剣, 大斧, in that order, across all eight groups of ten. Keep
        ' that cycle when inserting or reordering an opponent.
        EData(0).Name = "クリス"
        ' Name, WName and Wtype are fixed strings that do not depend on the clear count. Only the
        ' five numeric fields of each entry change between calls.
        EData(0).WName = "果物ナイフ"
        EData(0).Wtype = "短刀"
        ' Every stat except WW is its base value times (clear count + 1). The clear count is read
        ' from main1.clear.Text at the moment this runs, and calling the method again after that
        ' text changes recomputes the whole table. Val reads only the leading number of the text,
        ' so empty or non-numeric text counts as zero clears and gives the base values. Example:
        ' with "2" in the box, WAP here is 10 * 3 = 30.
        EData(0).WAP = 10 * (Val(main1.clear.Text) + 1)
        ' WW grows by adding the clear count, not by multiplying. With two clears this weapon
        ' weighs 1 + 2 = 3, while its other stats have tripled.
        EData(0).WW = 1 + Val(main1.clear.Text)
        ' Val returns a Double, so each product is converted to Long on assignment. Whole clear
        ' counts give exact results. A fractional count rounds ties to the nearest even number:
        ' "0.5" gives 30 * 1.5 = 45 exactly here, but 15 * 1.5 = 22.5 becomes 22 for EData(3).WAP.
        ' A count large enough to push a product past the Long range makes the conversion throw
        ' OverflowException.
        EData(0).EKin = 30 * (Val(main1.clear.Text) + 1)
        ' With "2" in the box, this entry gets EKin 30 * 3 = 90, EGi 120 * 3 = 360, ETai 50 * 3 =
        ' 150 and ESyun 160 * 3 = 480.
        EData(0).EGi = 120 * (Val(main1.clear.Text) + 1)
        EData(0).ETai = 50 * (Val(main1.clear.Text) + 1)
        ' A negative count is not rejected. With "-1" in the box every (count + 1) factor is 0, so
        ' each multiplied stat becomes 0 and WW drops to its base minus one: 0 here. Below -1 the
        ' stats turn negative.
        EData(0).ESyun = 160 * (Val(main1.clear.Text) + 1)

        EData(1).Name = "ハワード"
        EData(1).WName = "商売道具"
        EData(1).Wtype = "手斧"
        ' Val skips blanks inside the text, so a box holding "1 0" reads as 10 clears and WAP here
        ' becomes 20 * 11 = 220. Text such as "3rd" stops at the letter and counts as 3.
        EData(1).WAP = 20 * (Val(main1.clear.Text) + 1)
        ' A fractional base weight still grows by whole units: with one clear this is 1.55 + 1 =
        ' 2.55.
        EData(1).WW = 1.55 + Val(main1.clear.Text)
        EData(1).EKin = 130 * (Val(main1.clear.Text) + 1)
        EData(1).EGi = 90 * (Val(main1.clear.Text) + 1)
        EData(1).ETai = 70 * (Val(main1.clear.Text) + 1)
        ' Val also reads the &H and &O prefixes, so "&H2" in the box counts as two clears and
        ' gives ESyun 20 * 3 = 60 here.
        EData(1).ESyun = 20 * (Val(main1.clear.Text) + 1)

        EData(2).Name = "もん太"
        EData(2).WName = "もん太３号"
        EData(2).Wtype = "槍"
        EData(2).WAP = 30 * (Val(main1.clear.Text) + 1)
        ' WW skips the Long conversion, so a fractional count keeps its fraction. With "0.5" in
        ' the box this weight becomes 2.2 + 0.5 = 2.7, while WAP becomes 30 * 1.5 = 45.
        EData(2).WW = 2.2 + Val(main1.clear.Text)
        EData(2).EKin = 90 * (Val(main1.clear.Text) + 1)
        EData(2).EGi = 100 * (Val(main1.clear.Text) + 1)
        EData(2).ETai = 100 * (Val(main1.clear.Text) + 1)
        EData(2).ESyun = 60 * (Val(main1.clear.Text) + 1)

        EData(3).Name = "スペード"
        EData(3).WName = "JOKER"
        EData(3).Wtype = "細剣"
        EData(3).WAP = 15 * (Val(main1.clear.Text) + 1)
        EData(3).WW = 1.45 + Val(main1.clear.Text)
        EData(3).EKin = 60 * (Val(main1.clear.Text) + 1)
        EData(3).EGi = 150 * (Val(main1.clear.Text) + 1)
        EData(3).ETai = 50 * (Val(main1.clear.Text) + 1)
        EData(3).ESyun = 100 * (Val(main1.clear.Text) + 1)

        EData(4).Name = "シュバルツ"
        EData(4).WName = "ティガー"
        EData(4).Wtype = "長剣"
        ' With three clears WAP is 45 * 4 = 180 here, and index 6 gets the same 180 because it
        ' shares base 45.
        EData(4).WAP = 45 * (Val(main1.clear.Text) + 1)
        EData(4).WW = 2.5 + Val(main1.clear.Text)
        EData(4).EKin = 100 * (Val(main1.clear.Text) + 1)
        EData(4).EGi = 80 * (Val(main1.clear.Text) + 1)
        EData(4).ETai = 100 * (Val(main1.clear.Text) + 1)
        EData(4).ESyun = 70 * (Val(main1.clear.Text) + 1)

        EData(5).Name = "なんちゃって侍Ver1.71"
        EData(5).WName = "お菊さん"
        EData(5).Wtype = "刀"
        EData(5).WAP = 40 * (Val(main1.clear.Text) + 1)
        EData(5).WW = 2.2 + Val(main1.clear.Text)
        EData(5).EKin = 90 * (Val(main1.clear.Text) + 1)
        EData(5).EGi = 110 * (Val(main1.clear.Text) + 1)
        EData(5).ETai = 40 * (Val(main1.clear.Text) + 1)
        EData(5).ESyun = 60 * (Val(main1.clear.Text) + 1)

        EData(6).Name = "リュウ"
        EData(6).WName = "青竜刀と間違えて"
        EData(6).Wtype = "薙刀"
        EData(6).WAP = 45 * (Val(main1.clear.Text) + 1)
        EData(6).WW = 2.5 + Val(main1.clear.Text)
        EData(6).EKin = 130 * (Val(main1.clear.Text) + 1)
        EData(6).EGi = 50 * (Val(main1.clear.Text) + 1)
        EData(6).ETai = 130 * (Val(main1.clear.Text) + 1)
        EData(6).ESyun = 70 * (Val(main1.clear.Text) + 1)

        EData(7).Name = "さすらいびと"
        EData(7).WName = "太刀にたぢたぢ"
        EData(7).Wtype = "太刀"
        EData(7).WAP = 70 * (Val(main1.clear.Text) + 1)
        EData(7).WW = 3 + Val(main1.clear.Text)
        EData(7).EKin = 140 * (Val(main1.clear.Text) + 1)
        EData(7).EGi = 30 * (Val(main1.clear.Text) + 1)
        EData(7).ETai = 130 * (Val(main1.clear.Text) + 1)
        EData(7).ESyun = 40 * (Val(main1.clear.Text) + 1)

        EData(8).Name = "夢見　輝子"
        EData(8).WName = "硬くて大きいの"
        EData(8).Wtype = "大剣"
        EData(8).WAP = 100 * (Val(main1.clear.Text) + 1)
        EData(8).WW = 4.15 + Val(main1.clear.Text)
        EData(8).EKin = 150 * (Val(main1.clear.Text) + 1)
        EData(8).EGi = 20 * (Val(main1.clear.Text) + 1)
        EData(8).ETai = 180 * (Val(main1.clear.Text) + 1)
        EData(8).ESyun = 10 * (Val(main1.clear.Text) + 1)

        EData(9).Name = "タンク"
        EData(9).WName = "ビッグボム"
        EData(9).Wtype = "大斧"
        ' Base WAP 150 is the highest in the first ten entries, whose bases run 10, 20, 30, 15,
        ' 45, 40, 45, 70, 100 and 150. With one clear it becomes 300.
        EData(9).WAP = 150 * (Val(main1.clear.Text) + 1)
        EData(9).WW = 5 + Val(main1.clear.Text)
        EData(9).EKin = 200 * (Val(main1.clear.Text) + 1)
        EData(9).EGi = 10 * (Val(main1.clear.Text) + 1)
        EData(9).ETai = 150 * (Val(main1.clear.Text) + 1)
        EData(9).ESyun = 10 * (Val(main1.clear.Text) + 1)

        ' Index 10 starts the second group of ten and returns to 短刀 by the cycle. Its base WAP of
        ' 80 is eight times that of index 0, the first 短刀.
        EData(10).Name = "匿名希望の女"
        EData(10).WName = "乙女心に火をつけて"
        EData(10).Wtype = "短刀"
        EData(10).WAP = 80 * (Val(main1.clear.Text) + 1)
        EData(10).WW = 1 + Val(main1.clear.Text)
        EData(10).EKin = 110 * (Val(main1.clear.Text) + 1)
        ' With one clear, EGi here is 500 * 2 = 1000 and ESyun 400 * 2 = 800, while WW only rises
        ' from 1 to 2.
        EData(10).EGi = 500 * (Val(main1.clear.Text) + 1)
        EData(10).ETai = 150 * (Val(main1.clear.Text) + 1)
        EData(10).ESyun = 400 * (Val(main1.clear.Text) + 1)

        EData(11).Name = "ジョンソン"
        EData(11).WName = "なんか拾ったやつ"
        EData(11).Wtype = "手斧"
        EData(11).WAP = 170 * (Val(main1.clear.Text) + 1)
        EData(11).WW = 1.85 + Val(main1.clear.Text)
        EData(11).EKin = 410 * (Val(main1.clear.Text) + 1)
        EData(11).EGi = 270 * (Val(main1.clear.Text) + 1)
        EData(11).ETai = 200 * (Val(main1.clear.Text) + 1)
        EData(11).ESyun = 300 * (Val(main1.clear.Text) + 1)

        EData(12).Name = "一本槍ノリツネ"
        EData(12).WName = "一本槍ツラヌキ"
        EData(12).Wtype = "槍"
        EData(12).WAP = 150 * (Val(main1.clear.Text) + 1)
        EData(12).WW = 2 + Val(main1.clear.Text)
        EData(12).EKin = 200 * (Val(main1.clear.Text) + 1)
        EData(12).EGi = 350 * (Val(main1.clear.Text) + 1)
        EData(12).ETai = 180 * (Val(main1.clear.Text) + 1)
        EData(12).ESyun = 300 * (Val(main1.clear.Text) + 1)

        EData(13).Name = "ドライＸ"
        EData(13).WName = "君が駄々をこねた日"
        EData(13).Wtype = "細剣"
        EData(13).WAP = 100 * (Val(main1.clear.Text) + 1)
        EData(13).WW = 1 + Val(main1.clear.Text)
        EData(13).EKin = 100 * (Val(main1.clear.Text) + 1)
        EData(13).EGi = 700 * (Val(main1.clear.Text) + 1)
        EData(13).ETai = 100 * (Val(main1.clear.Text) + 1)
        EData(13).ESyun = 600 * (Val(main1.clear.Text) + 1)

        EData(14).Name = "シルフィ"
        EData(14).WName = "days"
        EData(14).Wtype = "長剣"
        EData(14).WAP = 180 * (Val(main1.clear.Text) + 1)
        EData(14).WW = 2.3 + Val(main1.clear.Text)
        EData(14).EKin = 300 * (Val(main1.clear.Text) + 1)
        EData(14).EGi = 250 * (Val(main1.clear.Text) + 1)
        EData(14).ETai = 270 * (Val(main1.clear.Text) + 1)
        EData(14).ESyun = 400 * (Val(main1.clear.Text) + 1)

        EData(15).Name = "クラウド"
        EData(15).WName = "爆炎超月破邪神刃"
        EData(15).Wtype = "刀"
        EData(15).WAP = 150 * (Val(main1.clear.Text) + 1)
        EData(15).WW = 2 + Val(main1.clear.Text)
        EData(15).EKin = 200 * (Val(main1.clear.Text) + 1)
        EData(15).EGi = 400 * (Val(main1.clear.Text) + 1)
        EData(15).ETai = 150 * (Val(main1.clear.Text) + 1)
        EData(15).ESyun = 300 * (Val(main1.clear.Text) + 1)

        EData(16).Name = "キョウコ"
        EData(16).WName = "花言葉は「殺意」"
        EData(16).Wtype = "薙刀"
        EData(16).WAP = 200 * (Val(main1.clear.Text) + 1)
        EData(16).WW = 2.7 + Val(main1.clear.Text)
        EData(16).EKin = 400 * (Val(main1.clear.Text) + 1)
        EData(16).EGi = 250 * (Val(main1.clear.Text) + 1)
        EData(16).ETai = 300 * (Val(main1.clear.Text) + 1)
        EData(16).ESyun = 300 * (Val(main1.clear.Text) + 1)

        EData(17).Name = "ジョージ"
        EData(17).WName = "アクセルＧｏ！Ｇｏ！"
        EData(17).Wtype = "太刀"
        EData(17).WAP = 240 * (Val(main1.clear.Text) + 1)
        EData(17).WW = 3 + Val(main1.clear.Text)
        EData(17).EKin = 460 * (Val(main1.clear.Text) + 1)
        EData(17).EGi = 180 * (Val(main1.clear.Text) + 1)
        EData(17).ETai = 400 * (Val(main1.clear.Text) + 1)
        EData(17).ESyun = 250 * (Val(main1.clear.Text) + 1)

        EData(18).Name = "ヴァイス"
        EData(18).WName = "Excellent Girl"
        EData(18).Wtype = "大剣"
        EData(18).WAP = 280 * (Val(main1.clear.Text) + 1)
        EData(18).WW = 3.2 + Val(main1.clear.Text)
        EData(18).EKin = 500 * (Val(main1.clear.Text) + 1)
        EData(18).EGi = 150 * (Val(main1.clear.Text) + 1)
        EData(18).ETai = 420 * (Val(main1.clear.Text) + 1)
        EData(18).ESyun = 200 * (Val(main1.clear.Text) + 1)

        EData(19).Name = "クレイジーワーカー"
        EData(19).WName = "春闘の切り札"
        EData(19).Wtype = "大斧"
        EData(19).WAP = 300 * (Val(main1.clear.Text) + 1)
        EData(19).WW = 3.5 + Val(main1.clear.Text)
        EData(19).EKin = 600 * (Val(main1.clear.Text) + 1)
        EData(19).EGi = 130 * (Val(main1.clear.Text) + 1)
        EData(19).ETai = 500 * (Val(main1.clear.Text) + 1)
        EData(19).ESyun = 100 * (Val(main1.clear.Text) + 1)

        EData(20).Name = "Death・R"
        EData(20).WName = "Triple Dash!!"
        EData(20).Wtype = "短刀"
        EData(20).WAP = 180 * (Val(main1.clear.Text) + 1)
        EData(20).WW = 1.3 + Val(main1.clear.Text)
        EData(20).EKin = 300 * (Val(main1.clear.Text) + 1)
        EData(20).EGi = 1000 * (Val(main1.clear.Text) + 1)
        EData(20).ETai = 500 * (Val(main1.clear.Text) + 1)
        ' ESyun 1500 is triple this entry's ETai base of 500. With two clears it becomes 4500
        ' against ETai's 1500.
        EData(20).ESyun = 1500 * (Val(main1.clear.Text) + 1)

        EData(21).Name = "マイ☆ムームー"
        EData(21).WName = "嘘も別腹"
        EData(21).Wtype = "手斧"
        EData(21).WAP = 320 * (Val(main1.clear.Text) + 1)
        EData(21).WW = 2.1 + Val(main1.clear.Text)
        EData(21).EKin = 1200 * (Val(main1.clear.Text) + 1)
        EData(21).EGi = 600 * (Val(main1.clear.Text) + 1)
        EData(21).ETai = 300 * (Val(main1.clear.Text) + 1)
        EData(21).ESyun = 700 * (Val(main1.clear.Text) + 1)

        EData(22).Name = "ドラゴンランサー"
        EData(22).WName = "逆鱗"
        EData(22).Wtype = "槍"
        EData(22).WAP = 250 * (Val(main1.clear.Text) + 1)
        EData(22).WW = 2 + Val(main1.clear.Text)
        EData(22).EKin = 600 * (Val(main1.clear.Text) + 1)
        EData(22).EGi = 1000 * (Val(main1.clear.Text) + 1)
        EData(22).ETai = 400 * (Val(main1.clear.Text) + 1)
        EData(22).ESyun = 800 * (Val(main1.clear.Text) + 1)

        EData(23).Name = "ペタラス"
        EData(23).WName = "すれ違う情熱"
        EData(23).Wtype = "細剣"
        EData(23).WAP = 210 * (Val(main1.clear.Text) + 1)
        EData(23).WW = 1.7 + Val(main1.clear.Text)
        EData(23).EKin = 200 * (Val(main1.clear.Text) + 1)
        EData(23).EGi = 1500 * (Val(main1.clear.Text) + 1)
        EData(23).ETai = 400 * (Val(main1.clear.Text) + 1)
        EData(23).ESyun = 1000 * (Val(main1.clear.Text) + 1)

        EData(24).Name = "ライオー"
        EData(24).WName = "想ひの矛先"
        EData(24).Wtype = "長剣"
        EData(24).WAP = 270 * (Val(main1.clear.Text) + 1)
        EData(24).WW = 3 + Val(main1.clear.Text)
        EData(24).EKin = 600 * (Val(main1.clear.Text) + 1)
        EData(24).EGi = 430 * (Val(main1.clear.Text) + 1)
        EData(24).ETai = 900 * (Val(main1.clear.Text) + 1)
        EData(24).ESyun = 500 * (Val(main1.clear.Text) + 1)

        EData(25).Name = "ジーン"
        EData(25).WName = "ゴーストバスター"
        EData(25).Wtype = "刀"
        EData(25).WAP = 260 * (Val(main1.clear.Text) + 1)
        EData(25).WW = 2.8 + Val(main1.clear.Text)
        EData(25).EKin = 500 * (Val(main1.clear.Text) + 1)
        EData(25).EGi = 1000 * (Val(main1.clear.Text) + 1)
        EData(25).ETai = 500 * (Val(main1.clear.Text) + 1)
        EData(25).ESyun = 800 * (Val(main1.clear.Text) + 1)

        EData(26).Name = "濃い乙女ユーリア"
        EData(26).WName = "みだりに愛して♪"
        EData(26).Wtype = "薙刀"
        EData(26).WAP = 310 * (Val(main1.clear.Text) + 1)
        EData(26).WW = 3.5 + Val(main1.clear.Text)
        EData(26).EKin = 800 * (Val(main1.clear.Text) + 1)
        EData(26).EGi = 400 * (Val(main1.clear.Text) + 1)
        EData(26).ETai = 700 * (Val(main1.clear.Text) + 1)
        EData(26).ESyun = 600 * (Val(main1.clear.Text) + 1)

        EData(27).Name = "ジョシュア"
        EData(27).WName = "Shishiodoshi"
        EData(27).Wtype = "太刀"
        EData(27).WAP = 390 * (Val(main1.clear.Text) + 1)
        EData(27).WW = 4 + Val(main1.clear.Text)
        EData(27).EKin = 1000 * (Val(main1.clear.Text) + 1)
        EData(27).EGi = 350 * (Val(main1.clear.Text) + 1)
        EData(27).ETai = 1200 * (Val(main1.clear.Text) + 1)
        EData(27).ESyun = 300 * (Val(main1.clear.Text) + 1)

        EData(28).Name = "フトモモスキー"
        EData(28).WName = "ハムストリング"
        EData(28).Wtype = "大剣"
        EData(28).WAP = 420 * (Val(main1.clear.Text) + 1)
        EData(28).WW = 4.3 + Val(main1.clear.Text)
        EData(28).EKin = 1300 * (Val(main1.clear.Text) + 1)
        EData(28).EGi = 300 * (Val(main1.clear.Text) + 1)
        EData(28).ETai = 1200 * (Val(main1.clear.Text) + 1)
        EData(28).ESyun = 200 * (Val(main1.clear.Text) + 1)

        EData(29).Name = "プラスワン"
        EData(29).WName = "インフィニティ"
        EData(29).Wtype = "大斧"
        EData(29).WAP = 500 * (Val(main1.clear.Text) + 1)
        EData(29).WW = 5 + Val(main1.clear.Text)
        EData(29).EKin = 1500 * (Val(main1.clear.Text) + 1)
        EData(29).EGi = 300 * (Val(main1.clear.Text) + 1)
        EData(29).ETai = 1000 * (Val(main1.clear.Text) + 1)
        EData(29).ESyun = 500 * (Val(main1.clear.Text) + 1)

        EData(30).Name = "斬る斬る見切る"
        EData(30).WName = "情熱の棘"
        EData(30).Wtype = "短刀"
        EData(30).WAP = 300 * (Val(main1.clear.Text) + 1)
        EData(30).WW = 2 + Val(main1.clear.Text)
        EData(30).EKin = 1200 * (Val(main1.clear.Text) + 1)
        EData(30).EGi = 2300 * (Val(main1.clear.Text) + 1)
        EData(30).ETai = 1000 * (Val(main1.clear.Text) + 1)
        ' With four clears, ESyun here is 2800 * 5 = 14000 and WW is 2 + 4 = 6, so the stats have
        ' grown fivefold while the weight has tripled.
        EData(30).ESyun = 2800 * (Val(main1.clear.Text) + 1)

        EData(31).Name = "サインコカイン"
        EData(31).WName = "単にリーゼント"
        EData(31).Wtype = "手斧"
        EData(31).WAP = 500 * (Val(main1.clear.Text) + 1)
        EData(31).WW = 3.6 + Val(main1.clear.Text)
        EData(31).EKin = 2400 * (Val(main1.clear.Text) + 1)
        EData(31).EGi = 1800 * (Val(main1.clear.Text) + 1)
        EData(31).ETai = 800 * (Val(main1.clear.Text) + 1)
        EData(31).ESyun = 1200 * (Val(main1.clear.Text) + 1)

        EData(32).Name = "ねじこみバカ一代"
        EData(32).WName = "スクリュードライバー"
        EData(32).Wtype = "槍"
        EData(32).WAP = 420 * (Val(main1.clear.Text) + 1)
        EData(32).WW = 3 + Val(main1.clear.Text)
        EData(32).EKin = 1800 * (Val(main1.clear.Text) + 1)
        EData(32).EGi = 2200 * (Val(main1.clear.Text) + 1)
        EData(32).ETai = 1400 * (Val(main1.clear.Text) + 1)
        EData(32).ESyun = 900 * (Val(main1.clear.Text) + 1)

        EData(33).Name = "お菓子屋not犯し屋"
        EData(33).WName = "おいしい棒"
        EData(33).Wtype = "細剣"
        EData(33).WAP = 380 * (Val(main1.clear.Text) + 1)
        EData(33).WW = 2.6 + Val(main1.clear.Text)
        EData(33).EKin = 1300 * (Val(main1.clear.Text) + 1)
        EData(33).EGi = 3000 * (Val(main1.clear.Text) + 1)
        EData(33).ETai = 700 * (Val(main1.clear.Text) + 1)
        EData(33).ESyun = 2600 * (Val(main1.clear.Text) + 1)

        EData(34).Name = "danceで本"
        EData(34).WName = "ワンウェイマジシャン"
        EData(34).Wtype = "長剣"
        EData(34).WAP = 450 * (Val(main1.clear.Text) + 1)
        EData(34).WW = 3.4 + Val(main1.clear.Text)
        EData(34).EKin = 2000 * (Val(main1.clear.Text) + 1)
        EData(34).EGi = 1800 * (Val(main1.clear.Text) + 1)
        EData(34).ETai = 2400 * (Val(main1.clear.Text) + 1)
        ' All four stat bases here lie between 1800 and 2400. With one clear they double to 4000,
        ' 3600, 4800 and 4200.
        EData(34).ESyun = 2100 * (Val(main1.clear.Text) + 1)

        EData(35).Name = "脳みそ特殊部隊"
        EData(35).WName = "オールクリアー"
        EData(35).Wtype = "刀"
        EData(35).WAP = 400 * (Val(main1.clear.Text) + 1)
        EData(35).WW = 2.9 + Val(main1.clear.Text)
        EData(35).EKin = 1500 * (Val(main1.clear.Text) + 1)
        EData(35).EGi = 2600 * (Val(main1.clear.Text) + 1)
        EData(35).ETai = 1800 * (Val(main1.clear.Text) + 1)
        EData(35).ESyun = 2400 * (Val(main1.clear.Text) + 1)

        EData(36).Name = "薙刀狂一郎"
        EData(36).WName = "世話女房"
        EData(36).Wtype = "薙刀"
        EData(36).WAP = 600 * (Val(main1.clear.Text) + 1)
        EData(36).WW = 4.8 + Val(main1.clear.Text)
        EData(36).EKin = 2600 * (Val(main1.clear.Text) + 1)
        EData(36).EGi = 1500 * (Val(main1.clear.Text) + 1)
        EData(36).ETai = 2200 * (Val(main1.clear.Text) + 1)
        EData(36).ESyun = 1800 * (Val(main1.clear.Text) + 1)

        EData(37).Name = "毎日がカニ歩き"
        EData(37).WName = "昨日、今日、あたし"
        EData(37).Wtype = "太刀"
        EData(37).WAP = 640 * (Val(main1.clear.Text) + 1)
        EData(37).WW = 6 + Val(main1.clear.Text)
        EData(37).EKin = 3000 * (Val(main1.clear.Text) + 1)
        EData(37).EGi = 1300 * (Val(main1.clear.Text) + 1)
        EData(37).ETai = 2000 * (Val(main1.clear.Text) + 1)
        EData(37).ESyun = 1000 * (Val(main1.clear.Text) + 1)

        EData(38).Name = "オマイコー"
        EData(38).WName = "help me!"
        EData(38).Wtype = "大剣"
        EData(38).WAP = 680 * (Val(main1.clear.Text) + 1)
        EData(38).WW = 6.3 + Val(main1.clear.Text)
        EData(38).EKin = 3500 * (Val(main1.clear.Text) + 1)
        EData(38).EGi = 1000 * (Val(main1.clear.Text) + 1)
        EData(38).ETai = 2500 * (Val(main1.clear.Text) + 1)
        EData(38).ESyun = 800 * (Val(main1.clear.Text) + 1)

        EData(39).Name = "もさもさがふさふさ"
        EData(39).WName = "いやツルッツルじゃん？Part2"
        EData(39).Wtype = "大斧"
        EData(39).WAP = 700 * (Val(main1.clear.Text) + 1)
        EData(39).WW = 6.5 + Val(main1.clear.Text)
        EData(39).EKin = 3200 * (Val(main1.clear.Text) + 1)
        EData(39).EGi = 800 * (Val(main1.clear.Text) + 1)
        EData(39).ETai = 2800 * (Val(main1.clear.Text) + 1)
        EData(39).ESyun = 1000 * (Val(main1.clear.Text) + 1)

        EData(40).Name = "縄文杉"
        EData(40).WName = "一木三"
        EData(40).Wtype = "短刀"
        EData(40).WAP = 600 * (Val(main1.clear.Text) + 1)
        EData(40).WW = 3.4 + Val(main1.clear.Text)
        EData(40).EKin = 1800 * (Val(main1.clear.Text) + 1)
        EData(40).EGi = 4400 * (Val(main1.clear.Text) + 1)
        EData(40).ETai = 2000 * (Val(main1.clear.Text) + 1)
        ' Base ESyun 5300 becomes 10600 with one clear. It is the largest ESyun in the fifth group
        ' of ten.
        EData(40).ESyun = 5300 * (Val(main1.clear.Text) + 1)

        EData(41).Name = "アマチュア指圧"
        EData(41).WName = "power is on!!"
        EData(41).Wtype = "手斧"
        EData(41).WAP = 780 * (Val(main1.clear.Text) + 1)
        EData(41).WW = 6 + Val(main1.clear.Text)
        EData(41).EKin = 4000 * (Val(main1.clear.Text) + 1)
        EData(41).EGi = 3000 * (Val(main1.clear.Text) + 1)
        EData(41).ETai = 1500 * (Val(main1.clear.Text) + 1)
        EData(41).ESyun = 2300 * (Val(main1.clear.Text) + 1)

        EData(42).Name = "ロイター板"
        EData(42).WName = "スパイクスピア"
        EData(42).Wtype = "槍"
        EData(42).WAP = 680 * (Val(main1.clear.Text) + 1)
        EData(42).WW = 4.8 + Val(main1.clear.Text)
        EData(42).EKin = 2800 * (Val(main1.clear.Text) + 1)
        EData(42).EGi = 4000 * (Val(main1.clear.Text) + 1)
        EData(42).ETai = 2100 * (Val(main1.clear.Text) + 1)
        EData(42).ESyun = 3600 * (Val(main1.clear.Text) + 1)

        EData(43).Name = "ちょこ"
        EData(43).WName = "ハイテイツモ"
        EData(43).Wtype = "細剣"
        EData(43).WAP = 650 * (Val(main1.clear.Text) + 1)
        EData(43).WW = 4 + Val(main1.clear.Text)
        EData(43).EKin = 2100 * (Val(main1.clear.Text) + 1)
        EData(43).EGi = 5600 * (Val(main1.clear.Text) + 1)
        EData(43).ETai = 1400 * (Val(main1.clear.Text) + 1)
        EData(43).ESyun = 4100 * (Val(main1.clear.Text) + 1)

        EData(44).Name = "シングルベッド"
        EData(44).WName = "賽は投げられた"
        EData(44).Wtype = "長剣"
        EData(44).WAP = 770 * (Val(main1.clear.Text) + 1)
        EData(44).WW = 5.6 + Val(main1.clear.Text)
        EData(44).EKin = 3000 * (Val(main1.clear.Text) + 1)
        EData(44).EGi = 3100 * (Val(main1.clear.Text) + 1)
        EData(44).ETai = 2600 * (Val(main1.clear.Text) + 1)
        EData(44).ESyun = 3800 * (Val(main1.clear.Text) + 1)

        EData(45).Name = "常夏ランニング"
        EData(45).WName = "シャムシール"
        EData(45).Wtype = "刀"
        EData(45).WAP = 750 * (Val(main1.clear.Text) + 1)
        EData(45).WW = 5.4 + Val(main1.clear.Text)
        EData(45).EKin = 2800 * (Val(main1.clear.Text) + 1)
        EData(45).EGi = 3500 * (Val(main1.clear.Text) + 1)
        EData(45).ETai = 2500 * (Val(main1.clear.Text) + 1)
        EData(45).ESyun = 4000 * (Val(main1.clear.Text) + 1)

        EData(46).Name = "羊っ子メイちゃん"
        EData(46).WName = "よ滅入り前"
        EData(46).Wtype = "薙刀"
        EData(46).WAP = 810 * (Val(main1.clear.Text) + 1)
        EData(46).WW = 5.9 + Val(main1.clear.Text)
        EData(46).EKin = 4000 * (Val(main1.clear.Text) + 1)
        EData(46).EGi = 2000 * (Val(main1.clear.Text) + 1)
        EData(46).ETai = 3000 * (Val(main1.clear.Text) + 1)
        EData(46).ESyun = 2800 * (Val(main1.clear.Text) + 1)

        EData(47).Name = "チャーチル"
        EData(47).WName = "豪炎丸"
        EData(47).Wtype = "太刀"
        EData(47).WAP = 950 * (Val(main1.clear.Text) + 1)
        EData(47).WW = 6.4 + Val(main1.clear.Text)
        EData(47).EKin = 4600 * (Val(main1.clear.Text) + 1)
        EData(47).EGi = 2400 * (Val(main1.clear.Text) + 1)
        EData(47).ETai = 4300 * (Val(main1.clear.Text) + 1)
        EData(47).ESyun = 2400 * (Val(main1.clear.Text) + 1)

        EData(48).Name = "デストロイヤー"
        EData(48).WName = "Rock"
        EData(48).Wtype = "大剣"
        EData(48).WAP = 1020 * (Val(main1.clear.Text) + 1)
        EData(48).WW = 6.8 + Val(main1.clear.Text)
        EData(48).EKin = 4700 * (Val(main1.clear.Text) + 1)
        EData(48).EGi = 2100 * (Val(main1.clear.Text) + 1)
        EData(48).ETai = 5300 * (Val(main1.clear.Text) + 1)
        EData(48).ESyun = 1800 * (Val(main1.clear.Text) + 1)

        EData(49).Name = "ゲット０１３"
        EData(49).WName = "一撃"
        EData(49).Wtype = "大斧"
        EData(49).WAP = 1100 * (Val(main1.clear.Text) + 1)
        EData(49).WW = 7 + Val(main1.clear.Text)
        EData(49).EKin = 5400 * (Val(main1.clear.Text) + 1)
        EData(49).EGi = 2300 * (Val(main1.clear.Text) + 1)
        EData(49).ETai = 4000 * (Val(main1.clear.Text) + 1)
        EData(49).ESyun = 2500 * (Val(main1.clear.Text) + 1)

        EData(50).Name = "春菜"
        EData(50).WName = "稲妻"
        EData(50).Wtype = "短刀"
        EData(50).WAP = 1500 * (Val(main1.clear.Text) + 1)
        EData(50).WW = 4.8 + Val(main1.clear.Text)
        EData(50).EKin = 4100 * (Val(main1.clear.Text) + 1)
        EData(50).EGi = 8800 * (Val(main1.clear.Text) + 1)
        EData(50).ETai = 5300 * (Val(main1.clear.Text) + 1)
        ' With one clear, ESyun here is 9500 * 2 = 19000 and EGi 8800 * 2 = 17600.
        EData(50).ESyun = 9500 * (Val(main1.clear.Text) + 1)

        EData(51).Name = "髭マニア"
        EData(51).WName = "僕とアクス"
        EData(51).Wtype = "手斧"
        EData(51).WAP = 2200 * (Val(main1.clear.Text) + 1)
        EData(51).WW = 7 + Val(main1.clear.Text)
        EData(51).EKin = 7000 * (Val(main1.clear.Text) + 1)
        EData(51).EGi = 5000 * (Val(main1.clear.Text) + 1)
        EData(51).ETai = 3800 * (Val(main1.clear.Text) + 1)
        EData(51).ESyun = 6000 * (Val(main1.clear.Text) + 1)

        EData(52).Name = "ピュアランサー"
        EData(52).WName = "ポセイドン"
        EData(52).Wtype = "槍"
        EData(52).WAP = 1900 * (Val(main1.clear.Text) + 1)
        EData(52).WW = 6.7 + Val(main1.clear.Text)
        EData(52).EKin = 5000 * (Val(main1.clear.Text) + 1)
        EData(52).EGi = 7000 * (Val(main1.clear.Text) + 1)
        EData(52).ETai = 4600 * (Val(main1.clear.Text) + 1)
        EData(52).ESyun = 6400 * (Val(main1.clear.Text) + 1)

        EData(53).Name = "ヒールキッカー"
        EData(53).WName = "キラーニードル"
        EData(53).Wtype = "細剣"
        EData(53).WAP = 1600 * (Val(main1.clear.Text) + 1)
        EData(53).WW = 5 + Val(main1.clear.Text)
        EData(53).EKin = 4500 * (Val(main1.clear.Text) + 1)
        EData(53).EGi = 12000 * (Val(main1.clear.Text) + 1)
        EData(53).ETai = 3900 * (Val(main1.clear.Text) + 1)
        EData(53).ESyun = 9000 * (Val(main1.clear.Text) + 1)

        EData(54).Name = "孟徳"
        EData(54).WName = "倚天の剣"
        EData(54).Wtype = "長剣"
        EData(54).WAP = 2400 * (Val(main1.clear.Text) + 1)
        EData(54).WW = 7.1 + Val(main1.clear.Text)
        EData(54).EKin = 6000 * (Val(main1.clear.Text) + 1)
        EData(54).EGi = 5700 * (Val(main1.clear.Text) + 1)
        EData(54).ETai = 8000 * (Val(main1.clear.Text) + 1)
        EData(54).ESyun = 4500 * (Val(main1.clear.Text) + 1)

        EData(55).Name = "左京"
        EData(55).WName = "霙"
        EData(55).Wtype = "刀"
        EData(55).WAP = 2000 * (Val(main1.clear.Text) + 1)
        EData(55).WW = 6.5 + Val(main1.clear.Text)
        EData(55).EKin = 5400 * (Val(main1.clear.Text) + 1)
        EData(55).EGi = 7600 * (Val(main1.clear.Text) + 1)
        EData(55).ETai = 6000 * (Val(main1.clear.Text) + 1)
        EData(55).ESyun = 5300 * (Val(main1.clear.Text) + 1)

        EData(56).Name = "勝頼"
        EData(56).WName = "猪武者"
        EData(56).Wtype = "薙刀"
        EData(56).WAP = 2900 * (Val(main1.clear.Text) + 1)
        EData(56).WW = 7.4 + Val(main1.clear.Text)
        EData(56).EKin = 7100 * (Val(main1.clear.Text) + 1)
        EData(56).EGi = 5100 * (Val(main1.clear.Text) + 1)
        EData(56).ETai = 5900 * (Val(main1.clear.Text) + 1)
        EData(56).ESyun = 7800 * (Val(main1.clear.Text) + 1)

        EData(57).Name = "龍之介"
        EData(57).WName = "斬馬刀"
        EData(57).Wtype = "太刀"
        EData(57).WAP = 3400 * (Val(main1.clear.Text) + 1)
        EData(57).WW = 7.8 + Val(main1.clear.Text)
        EData(57).EKin = 8000 * (Val(main1.clear.Text) + 1)
        EData(57).EGi = 4200 * (Val(main1.clear.Text) + 1)
        EData(57).ETai = 7000 * (Val(main1.clear.Text) + 1)
        EData(57).ESyun = 5100 * (Val(main1.clear.Text) + 1)

        EData(58).Name = "ロイ"
        EData(58).WName = "エゴイズム"
        EData(58).Wtype = "大剣"
        EData(58).WAP = 3500 * (Val(main1.clear.Text) + 1)
        EData(58).WW = 8 + Val(main1.clear.Text)
        EData(58).EKin = 8800 * (Val(main1.clear.Text) + 1)
        EData(58).EGi = 3900 * (Val(main1.clear.Text) + 1)
        EData(58).ETai = 11000 * (Val(main1.clear.Text) + 1)
        EData(58).ESyun = 5000 * (Val(main1.clear.Text) + 1)

        EData(59).Name = "ドラス"
        EData(59).WName = "エクスキューション"
        EData(59).Wtype = "大斧"
        EData(59).WAP = 4000 * (Val(main1.clear.Text) + 1)
        EData(59).WW = 8.3 + Val(main1.clear.Text)
        EData(59).EKin = 13000 * (Val(main1.clear.Text) + 1)
        EData(59).EGi = 3000 * (Val(main1.clear.Text) + 1)
        EData(59).ETai = 9700 * (Val(main1.clear.Text) + 1)
        EData(59).ESyun = 5500 * (Val(main1.clear.Text) + 1)

        EData(60).Name = "隼"
        EData(60).WName = "ストライカー"
        EData(60).Wtype = "短刀"
        EData(60).WAP = 3200 * (Val(main1.clear.Text) + 1)
        EData(60).WW = 5 + Val(main1.clear.Text)
        EData(60).EKin = 8300 * (Val(main1.clear.Text) + 1)
        EData(60).EGi = 18000 * (Val(main1.clear.Text) + 1)
        EData(60).ETai = 4900 * (Val(main1.clear.Text) + 1)
        ' With three clears, ESyun here is 24000 * 4 = 96000, while WW is only 5 + 3 = 8.
        EData(60).ESyun = 24000 * (Val(main1.clear.Text) + 1)

        EData(61).Name = "キャプテン"
        EData(61).WName = "バイキングアクス"
        EData(61).Wtype = "手斧"
        EData(61).WAP = 4400 * (Val(main1.clear.Text) + 1)
        EData(61).WW = 6.3 + Val(main1.clear.Text)
        EData(61).EKin = 15000 * (Val(main1.clear.Text) + 1)
        EData(61).EGi = 12000 * (Val(main1.clear.Text) + 1)
        EData(61).ETai = 4100 * (Val(main1.clear.Text) + 1)
        EData(61).ESyun = 14600 * (Val(main1.clear.Text) + 1)

        EData(62).Name = "ギルステン"
        EData(62).WName = "ゲイボルグ"
        EData(62).Wtype = "槍"
        EData(62).WAP = 3800 * (Val(main1.clear.Text) + 1)
        EData(62).WW = 5.7 + Val(main1.clear.Text)
        EData(62).EKin = 13600 * (Val(main1.clear.Text) + 1)
        EData(62).EGi = 16000 * (Val(main1.clear.Text) + 1)
        EData(62).ETai = 9000 * (Val(main1.clear.Text) + 1)
        EData(62).ESyun = 14000 * (Val(main1.clear.Text) + 1)

        EData(63).Name = "ラクシュミ"
        EData(63).WName = "エンジェルウイング"
        EData(63).Wtype = "細剣"
        EData(63).WAP = 3400 * (Val(main1.clear.Text) + 1)
        EData(63).WW = 6.2 + Val(main1.clear.Text)
        EData(63).EKin = 9000 * (Val(main1.clear.Text) + 1)
        EData(63).EGi = 26000 * (Val(main1.clear.Text) + 1)
        EData(63).ETai = 4100 * (Val(main1.clear.Text) + 1)
        EData(63).ESyun = 16000 * (Val(main1.clear.Text) + 1)

        EData(64).Name = "エスト"
        EData(64).WName = "デュランダル"
        EData(64).Wtype = "長剣"
        EData(64).WAP = 4000 * (Val(main1.clear.Text) + 1)
        EData(64).WW = 6.8 + Val(main1.clear.Text)
        EData(64).EKin = 14000 * (Val(main1.clear.Text) + 1)
        EData(64).EGi = 13000 * (Val(main1.clear.Text) + 1)
        EData(64).ETai = 15000 * (Val(main1.clear.Text) + 1)
        EData(64).ESyun = 14500 * (Val(main1.clear.Text) + 1)

        EData(65).Name = "空音（営業）"
        EData(65).WName = "夏夜乃螢"
        EData(65).Wtype = "刀"
        EData(65).WAP = 4000 * (Val(main1.clear.Text) + 1)
        EData(65).WW = 6.5 + Val(main1.clear.Text)
        EData(65).EKin = 13000 * (Val(main1.clear.Text) + 1)
        EData(65).EGi = 21000 * (Val(main1.clear.Text) + 1)
        EData(65).ETai = 11000 * (Val(main1.clear.Text) + 1)
        EData(65).ESyun = 17000 * (Val(main1.clear.Text) + 1)

        EData(66).Name = "ジル"
        EData(66).WName = "ハルバード"
        EData(66).Wtype = "薙刀"
        EData(66).WAP = 4800 * (Val(main1.clear.Text) + 1)
        EData(66).WW = 7.5 + Val(main1.clear.Text)
        EData(66).EKin = 18500 * (Val(main1.clear.Text) + 1)
        EData(66).EGi = 10000 * (Val(main1.clear.Text) + 1)
        EData(66).ETai = 17000 * (Val(main1.clear.Text) + 1)
        EData(66).ESyun = 11000 * (Val(main1.clear.Text) + 1)

        EData(67).Name = "小次郎"
        EData(67).WName = "物干竿"
        EData(67).Wtype = "太刀"
        EData(67).WAP = 5300 * (Val(main1.clear.Text) + 1)
        EData(67).WW = 7 + Val(main1.clear.Text)
        EData(67).EKin = 20000 * (Val(main1.clear.Text) + 1)
        EData(67).EGi = 11000 * (Val(main1.clear.Text) + 1)
        EData(67).ETai = 16000 * (Val(main1.clear.Text) + 1)
        EData(67).ESyun = 12000 * (Val(main1.clear.Text) + 1)

        EData(68).Name = "ヴァンドルフ"
        EData(68).WName = "ツヴァイハンダー"
        EData(68).Wtype = "大剣"
        EData(68).WAP = 5500 * (Val(main1.clear.Text) + 1)
        EData(68).WW = 7.2 + Val(main1.clear.Text)
        EData(68).EKin = 23000 * (Val(main1.clear.Text) + 1)
        EData(68).EGi = 10000 * (Val(main1.clear.Text) + 1)
        EData(68).ETai = 27000 * (Val(main1.clear.Text) + 1)
        EData(68).ESyun = 8300 * (Val(main1.clear.Text) + 1)

        EData(69).Name = "地恵（営業）"
        EData(69).WName = "梅雨乃紫陽花"
        EData(69).Wtype = "大斧"
        EData(69).WAP = 6000 * (Val(main1.clear.Text) + 1)
        EData(69).WW = 7.7 + Val(main1.clear.Text)
        EData(69).EKin = 26000 * (Val(main1.clear.Text) + 1)
        EData(69).EGi = 9000 * (Val(main1.clear.Text) + 1)
        EData(69).ETai = 13000 * (Val(main1.clear.Text) + 1)
        EData(69).ESyun = 12000 * (Val(main1.clear.Text) + 1)

        EData(70).Name = "レイレイ"
        EData(70).WName = "森羅万象"
        EData(70).Wtype = "短刀"
        EData(70).WAP = 5300 * (Val(main1.clear.Text) + 1)
        EData(70).WW = 8.8 + Val(main1.clear.Text)
        EData(70).EKin = 25000 * (Val(main1.clear.Text) + 1)
        EData(70).EGi = 36000 * (Val(main1.clear.Text) + 1)
        EData(70).ETai = 18000 * (Val(main1.clear.Text) + 1)
        ' 41000 is the largest ESyun base in the table. With two clears it becomes 123000.
        EData(70).ESyun = 41000 * (Val(main1.clear.Text) + 1)

        EData(71).Name = "阿修羅"
        EData(71).WName = "大地の斧"
        EData(71).Wtype = "手斧"
        EData(71).WAP = 6900 * (Val(main1.clear.Text) + 1)
        EData(71).WW = 9.4 + Val(main1.clear.Text)
        EData(71).EKin = 32000 * (Val(main1.clear.Text) + 1)
        EData(71).EGi = 30000 * (Val(main1.clear.Text) + 1)
        EData(71).ETai = 13000 * (Val(main1.clear.Text) + 1)
        EData(71).ESyun = 20000 * (Val(main1.clear.Text) + 1)

        EData(72).Name = "タナトス"
        EData(72).WName = "ロンギヌス"
        EData(72).Wtype = "槍"
        EData(72).WAP = 6400 * (Val(main1.clear.Text) + 1)
        EData(72).WW = 9.1 + Val(main1.clear.Text)
        EData(72).EKin = 26000 * (Val(main1.clear.Text) + 1)
        EData(72).EGi = 28000 * (Val(main1.clear.Text) + 1)
        EData(72).ETai = 21000 * (Val(main1.clear.Text) + 1)
        EData(72).ESyun = 23000 * (Val(main1.clear.Text) + 1)

        EData(73).Name = "セレスティーン"
        EData(73).WName = "セラフィックフェザー"
        EData(73).Wtype = "細剣"
        EData(73).WAP = 5500 * (Val(main1.clear.Text) + 1)
        EData(73).WW = 8.9 + Val(main1.clear.Text)
        EData(73).EKin = 25000 * (Val(main1.clear.Text) + 1)
        ' 43000 is the largest EGi base in the table. With two clears it becomes 129000.
        EData(73).EGi = 43000 * (Val(main1.clear.Text) + 1)
        EData(73).ETai = 10000 * (Val(main1.clear.Text) + 1)
        EData(73).ESyun = 38000 * (Val(main1.clear.Text) + 1)

        EData(74).Name = "ラッセル"
        EData(74).WName = "エクスカリバー"
        EData(74).Wtype = "長剣"
        EData(74).WAP = 6700 * (Val(main1.clear.Text) + 1)
        EData(74).WW = 9.2 + Val(main1.clear.Text)
        EData(74).EKin = 28000 * (Val(main1.clear.Text) + 1)
        EData(74).EGi = 28000 * (Val(main1.clear.Text) + 1)
        EData(74).ETai = 28000 * (Val(main1.clear.Text) + 1)
        ' All four stat bases here are 28000, so at any clear count the four stats stay equal.
        ' With one clear each is 56000.
        EData(74).ESyun = 28000 * (Val(main1.clear.Text) + 1)

        EData(75).Name = "空音（本気）"
        EData(75).WName = "古都乃鶯"
        EData(75).Wtype = "刀"
        EData(75).WAP = 6500 * (Val(main1.clear.Text) + 1)
        EData(75).WW = 9 + Val(main1.clear.Text)
        EData(75).EKin = 25000 * (Val(main1.clear.Text) + 1)
        EData(75).EGi = 40000 * (Val(main1.clear.Text) + 1)
        EData(75).ETai = 20000 * (Val(main1.clear.Text) + 1)
        EData(75).ESyun = 30000 * (Val(main1.clear.Text) + 1)

        EData(76).Name = "薫子"
        EData(76).WName = "大蛇薙"
        EData(76).Wtype = "薙刀"
        EData(76).WAP = 7200 * (Val(main1.clear.Text) + 1)
        EData(76).WW = 10 + Val(main1.clear.Text)
        EData(76).EKin = 35000 * (Val(main1.clear.Text) + 1)
        EData(76).EGi = 25000 * (Val(main1.clear.Text) + 1)
        EData(76).ETai = 31000 * (Val(main1.clear.Text) + 1)
        EData(76).ESyun = 22000 * (Val(main1.clear.Text) + 1)

        EData(77).Name = "虚無僧"
        EData(77).WName = "残月"
        EData(77).Wtype = "太刀"
        EData(77).WAP = 7600 * (Val(main1.clear.Text) + 1)
        EData(77).WW = 10.3 + Val(main1.clear.Text)
        EData(77).EKin = 38000 * (Val(main1.clear.Text) + 1)
        EData(77).EGi = 23000 * (Val(main1.clear.Text) + 1)
        EData(77).ETai = 34000 * (Val(main1.clear.Text) + 1)
        EData(77).ESyun = 19000 * (Val(main1.clear.Text) + 1)

        EData(78).Name = "セイラス"
        EData(78).WName = "ティルヴァング"
        EData(78).Wtype = "大剣"
        EData(78).WAP = 7800 * (Val(main1.clear.Text) + 1)
        EData(78).WW = 10.5 + Val(main1.clear.Text)
        EData(78).EKin = 39000 * (Val(main1.clear.Text) + 1)
        EData(78).EGi = 18000 * (Val(main1.clear.Text) + 1)
        ' 41000 is the largest ETai base in the table, equal to index 70's ESyun base. With one
        ' clear it becomes 82000.
        EData(78).ETai = 41000 * (Val(main1.clear.Text) + 1)
        EData(78).ESyun = 12000 * (Val(main1.clear.Text) + 1)

        EData(79).Name = "地恵（本気）"
        EData(79).WName = "真紅乃鬼灯"
        EData(79).Wtype = "大斧"
        ' These are the largest base values in the table. At one clear this entry has WAP 8500 * 2
        ' = 17000, WW 11 + 1 = 12 and EKin 45000 * 2 = 90000.
        EData(79).WAP = 8500 * (Val(main1.clear.Text) + 1)
        EData(79).WW = 11 + Val(main1.clear.Text)
        ' 45000 is the largest stat base in the table. The Long range is exceeded only once (count
        ' + 1) passes about 2.05e14, so ordinary counts stay far below the overflow.
        EData(79).EKin = 45000 * (Val(main1.clear.Text) + 1)
        EData(79).EGi = 15000 * (Val(main1.clear.Text) + 1)
        EData(79).ETai = 35000 * (Val(main1.clear.Text) + 1)
        ' This is the last of the eighty entries. The method returns without reading any entry
        ' back, so the caller sees all values only once the call completes.
        EData(79).ESyun = 25000 * (Val(main1.clear.Text) + 1)
    End Sub

End Module
