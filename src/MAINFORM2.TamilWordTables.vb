' Fills three lookup tables held by the form: TAMIL maps Latin letter sequences to Tamil script,
' ArrWordList maps numbers to English words, and tArrWordList maps number strings to Tamil words.
' A single method adds fixed entries in a set order, and nothing here reads the tables back. The
' TAMIL keys follow one pattern per consonant, with the same vowel endings on each base letter.
' The two number tables are cleared before they are filled, but TAMIL is not, so a second call
' refills the number tables from empty while TAMIL receives the same keys again.
Imports QRCoder
Imports System
Imports System.Drawing.Imaging
Imports CarlosAg.ExcelXmlWriter
Imports System.Net.NetworkInformation
Imports DevExpress.Export
Imports DevExpress.Utils
Imports DevExpress.XtraPivotGrid

Imports Microsoft.SqlServer
Imports Microsoft.SqlServer.Management
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json.Linq
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraReports.UI
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.LookAndFeel
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports Newtonsoft.Json

Partial Class MAINFORM2
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Builds every table in one pass: TAMIL first, then ArrWordList, then tArrWordList. The tables
    ''' are filled here and read elsewhere, so this has to run before any lookup against them.
    ''' Several TAMIL keys differ only by letter case ("n" and "N", "l" and "L", "s" and "S") and
    ''' map to different letters, so the table only keeps them apart if its keys are compared
    ''' case-sensitively.
    ''' </summary>
    Public Sub ENG2TAM()
        ' Digits map to themselves, so a lookup of a digit gives back the digit unchanged and
        ' numbers can pass through the same table as letters.
        TAMIL.Add("1", "1")
        TAMIL.Add("2", "2")
        TAMIL.Add("3", "3")
        TAMIL.Add("4", "4")
        TAMIL.Add("5", "5")
        TAMIL.Add("6", "6")
        TAMIL.Add("7", "7")
        TAMIL.Add("8", "8")
        TAMIL.Add("9", "9")
        TAMIL.Add("0", "0")
        ' Single Symbols ஒருமைச் சொற்கள்
        TAMIL.Add("+", "+")
        TAMIL.Add("=", "=") ' Tamil Characters are not listed: As it was no where mentioned in the document given too.(we assume its same as Math "=" symbol in English)
        TAMIL.Add("-", "-")
        TAMIL.Add("_", "_")
        TAMIL.Add(")", ")")
        TAMIL.Add("(", "(")
        TAMIL.Add("*", "*")
        TAMIL.Add("&", "&")
        TAMIL.Add("^", "^")
        TAMIL.Add("%", "%")
        TAMIL.Add("$", "$")
        TAMIL.Add("#", "#")
        TAMIL.Add("@", "@")
        TAMIL.Add("!", "!")
        TAMIL.Add("`", "`")
        TAMIL.Add("~", "~")
        ' Visual Basic string literals have no escape sequences, so "\" is a single backslash
        ' character and needs no doubling.
        TAMIL.Add("\", "\")
        TAMIL.Add("|", "|")
        TAMIL.Add("[", "[")
        TAMIL.Add("]", "]")
        TAMIL.Add("{", "{")
        TAMIL.Add("}", "}")
        TAMIL.Add(":", ":")
        TAMIL.Add(";", ";")
        TAMIL.Add("<", "<")
        TAMIL.Add(">", ">")
        TAMIL.Add(".", ".")
        TAMIL.Add("?", "?")
        TAMIL.Add("/", "/")
        ' Vowels உயிர் எழுத்துக்கள்
        TAMIL.Add("a", "அ")
        ' The long vowel can be written two ways, a doubled letter ("aa") or an uppercase letter
        ' ("A"), and both give the same Tamil vowel. "a" is also the start of "aa", "ai" and "au",
        ' so the keys overlap as prefixes, and the entry that applies depends on how many
        ' characters the caller matches.
        TAMIL.Add("aa", "ஆ")
        TAMIL.Add("A", "ஆ")
        TAMIL.Add("i", "இ")
        TAMIL.Add("ii", "ஈ")
        TAMIL.Add("u", "உ")
        TAMIL.Add("uu", "ஊ")
        TAMIL.Add("e", "எ")
        TAMIL.Add("ee", "ஏ")
        TAMIL.Add("ai", "ஐ")
        TAMIL.Add("o", "ஒ")
        TAMIL.Add("oo", "ஓ")
        TAMIL.Add("au", "ஔ")
        ' The letter q is not used as a consonant anywhere else in the table, so it is free to
        ' stand for ஃ, which falls outside the vowel and consonant pattern.
        TAMIL.Add("q", "ஃ")
        ' - ka Series
        TAMIL.Add("k", "க்")
        ' Each consonant series uses one layout: the bare consonant gives the letter with a pulli
        ' (k → க்), adding "a" gives the base letter (ka → க), and the other vowel endings give
        ' the combined forms. For example, "kaa" and "kA" both give கா, and "kau" gives கௌ.
        TAMIL.Add("ka", "க")
        TAMIL.Add("kaa", "கா")
        TAMIL.Add("kA", "கா")
        TAMIL.Add("ki", "கி")
        TAMIL.Add("kii", "கீ")
        TAMIL.Add("ku", "கு")
        TAMIL.Add("kuu", "கூ")
        TAMIL.Add("ke", "கெ")
        TAMIL.Add("kee", "கே")
        TAMIL.Add("kai", "கை")
        TAMIL.Add("ko", "கொ")
        TAMIL.Add("koo", "கோ")
        TAMIL.Add("kau", "கௌ")

        ' - ga Series
        TAMIL.Add("g", "க்")
        ' The g series has exactly the same outputs as the k series. Either Latin letter therefore
        ' produces க and its vowel forms.
        TAMIL.Add("ga", "க")
        TAMIL.Add("gaa", "கா")
        TAMIL.Add("gA", "கா")
        TAMIL.Add("gi", "கி")
        TAMIL.Add("gii", "கீ")
        TAMIL.Add("gu", "கு")
        TAMIL.Add("guu", "கூ")
        TAMIL.Add("ge", "கெ")
        TAMIL.Add("gee", "கே")
        TAMIL.Add("gai", "கை")
        TAMIL.Add("go", "கொ")
        TAMIL.Add("goo", "கோ")
        TAMIL.Add("gau", "கௌ")

        ' ங்க , ங
        ' - nga Series
        TAMIL.Add("ng", "ங்")
        ' The "ng" keys begin with "n", which is also a key of the ன series further down. For
        ' example, "nga" gives ங as one entry, while "n" followed by "ga" gives ன் then க.
        TAMIL.Add("nga", "ங")
        TAMIL.Add("ngaa", "ஙா")
        TAMIL.Add("ngA", "ஙா")
        TAMIL.Add("ngi", "ஙி")
        TAMIL.Add("ngii", "ஙீ")
        TAMIL.Add("ngu", "ஙு")
        TAMIL.Add("nguu", "ஙூ")
        TAMIL.Add("nge", "ஙெ")
        TAMIL.Add("ngee", "ஙே")
        TAMIL.Add("ngai", "ஙை")
        TAMIL.Add("ngo", "ஙொ")
        TAMIL.Add("ngoo", "ஙோ")
        TAMIL.Add("ngau", "ஙௌ")
        'ச்ச,ச
        ' - ca Series
        TAMIL.Add("c", "ச்")
        ' The c series and the s series map to the same letter ச. Lowercase "s" is also the start
        ' of the "sh" and "shr" keys.
        TAMIL.Add("ca", "ச")
        TAMIL.Add("caa", "சா")
        TAMIL.Add("cA", "சா")
        TAMIL.Add("ci", "சி")
        TAMIL.Add("cii", "சீ")
        TAMIL.Add("cu", "சு")
        TAMIL.Add("cuu", "சூ")
        TAMIL.Add("ce", "செ")
        TAMIL.Add("cee", "சே")
        TAMIL.Add("cai", "சை")
        TAMIL.Add("co", "சொ")
        TAMIL.Add("coo", "சோ")
        TAMIL.Add("cau", "சௌ")
        'ச்ச, ச
        ' - sa Series
        TAMIL.Add("s", "ச்")
        TAMIL.Add("sa", "ச")
        TAMIL.Add("saa", "சா")
        TAMIL.Add("sA", "சா")
        TAMIL.Add("si", "சி")
        TAMIL.Add("sii", "சீ")
        TAMIL.Add("su", "சு")
        TAMIL.Add("suu", "சூ")
        TAMIL.Add("se", "செ")
        TAMIL.Add("see", "சே")
        TAMIL.Add("sai", "சை")
        TAMIL.Add("so", "சொ")
        TAMIL.Add("soo", "சோ")
        TAMIL.Add("sau", "சௌ")
        ' - nja Series
        TAMIL.Add("nj", "ஞ்")
        ' The "nj" keys also begin with "n", so they overlap with the ன series in the same way as
        ' "ng" and "nh".
        TAMIL.Add("nja", "ஞ")
        TAMIL.Add("njaa", "ஞா")
        TAMIL.Add("njA", "ஞா")
        TAMIL.Add("nji", "ஞி")
        TAMIL.Add("njii", "ஞீ")
        TAMIL.Add("nju", "ஞு")
        TAMIL.Add("njuu", "ஞூ")
        TAMIL.Add("nje", "ஞெ")
        TAMIL.Add("njee", "ஞே")
        TAMIL.Add("njai", "ஞை")
        TAMIL.Add("njo", "ஞொ")
        TAMIL.Add("njoo", "ஞோ")
        TAMIL.Add("njau", "ஞௌ")

        ' - Ta Series
        TAMIL.Add("t", "ட்")
        ' The t and d series both give ட. "t" is also the start of every "th" key, and those give
        ' the different letter த.
        TAMIL.Add("ta", "ட")
        TAMIL.Add("taa", "டா")
        TAMIL.Add("tA", "டா")
        TAMIL.Add("ti", "டி")
        TAMIL.Add("tii", "டீ")
        TAMIL.Add("tu", "டு")
        TAMIL.Add("tuu", "டூ")
        TAMIL.Add("te", "டெ")
        TAMIL.Add("tee", "டே")
        TAMIL.Add("tai", "டை")
        TAMIL.Add("to", "டொ")
        TAMIL.Add("too", "டோ")
        TAMIL.Add("tau", "டௌ")

        ' - Da Series
        TAMIL.Add("d", "ட்")
        TAMIL.Add("da", "ட")
        TAMIL.Add("daa", "டா")
        TAMIL.Add("dA", "டா")
        TAMIL.Add("di", "டி")
        TAMIL.Add("dii", "டீ")
        TAMIL.Add("du", "டு")
        TAMIL.Add("duu", "டூ")
        TAMIL.Add("de", "டெ")
        TAMIL.Add("dee", "டே")
        TAMIL.Add("dai", "டை")
        TAMIL.Add("do", "டொ")
        TAMIL.Add("doo", "டோ")
        TAMIL.Add("dau", "டௌ")

        ' - NNa Series
        TAMIL.Add("N", "ண்")
        ' Uppercase N gives ண, while lowercase n gives ன. The two series are separate only because
        ' the keys differ in case.
        TAMIL.Add("Na", "ண")
        TAMIL.Add("Naa", "ணா")
        TAMIL.Add("NA", "ணா")
        TAMIL.Add("Ni", "ணி")
        TAMIL.Add("Nii", "ணீ")
        TAMIL.Add("Nu", "ணு")
        TAMIL.Add("Nuu", "ணூ")
        TAMIL.Add("Ne", "ணெ")
        TAMIL.Add("Nee", "ணே")
        TAMIL.Add("Nai", "ணை")
        TAMIL.Add("No", "ணொ")
        TAMIL.Add("Noo", "ணோ")
        TAMIL.Add("Nau", "ணௌ")

        ' - tha Series
        TAMIL.Add("th", "த்")
        ' Multi-letter consonants such as "th" still use the same vowel endings, so "thA" and
        ' "thaa" both give தா.
        TAMIL.Add("tha", "த")
        TAMIL.Add("thaa", "தா")
        TAMIL.Add("thA", "தா")
        TAMIL.Add("thi", "தி")
        TAMIL.Add("thii", "தீ")
        TAMIL.Add("thu", "து")
        TAMIL.Add("thuu", "தூ")
        TAMIL.Add("the", "தெ")
        TAMIL.Add("thee", "தே")
        TAMIL.Add("thai", "தை")
        TAMIL.Add("tho", "தொ")
        TAMIL.Add("thoo", "தோ")
        TAMIL.Add("thau", "தௌ")

        ' - nha Series
        TAMIL.Add("nh", "ந்")
        ' "nh" gives ந, a third n-like letter. Lowercase "n", "nh" and "N" together cover ன, ந and
        ' ண.
        TAMIL.Add("nha", "ந")
        TAMIL.Add("nhaa", "நா")
        TAMIL.Add("nhA", "நா")
        TAMIL.Add("nhi", "நி")
        TAMIL.Add("nhii", "நீ")
        TAMIL.Add("nhu", "நு")
        TAMIL.Add("nhuu", "நூ")
        TAMIL.Add("nhe", "நெ")
        TAMIL.Add("nhee", "நே")
        TAMIL.Add("nhai", "நை")
        TAMIL.Add("nho", "நொ")
        TAMIL.Add("nhoo", "நோ")
        TAMIL.Add("nhau", "நௌ")

        ' - ba Series
        TAMIL.Add("b", "ப்")
        ' Four Latin spellings all map to the same letter ப: lowercase b here, then uppercase B, p
        ' and f below. Each has its own full vowel series.
        TAMIL.Add("ba", "ப")
        TAMIL.Add("baa", "பா")
        TAMIL.Add("bA", "பா")
        TAMIL.Add("bi", "பி")
        TAMIL.Add("bii", "பீ")
        TAMIL.Add("bu", "பு")
        TAMIL.Add("buu", "பூ")
        TAMIL.Add("be", "பெ")
        TAMIL.Add("bee", "பே")
        TAMIL.Add("bai", "பை")
        TAMIL.Add("bo", "பொ")
        TAMIL.Add("boo", "போ")
        TAMIL.Add("bau", "பௌ")

        ' - Ba Series
        TAMIL.Add("B", "ப்")
        ' Uppercase B repeats the lowercase b series entry for entry, so case does not change the
        ' output for this letter.
        TAMIL.Add("Ba", "ப")
        TAMIL.Add("Baa", "பா")
        TAMIL.Add("BA", "பா")
        TAMIL.Add("Bi", "பி")
        TAMIL.Add("Bii", "பீ")
        TAMIL.Add("Bu", "பு")
        TAMIL.Add("Buu", "பூ")
        TAMIL.Add("Be", "பெ")
        TAMIL.Add("Bee", "பே")
        TAMIL.Add("Bai", "பை")
        TAMIL.Add("Bo", "பொ")
        TAMIL.Add("Boo", "போ")
        TAMIL.Add("Bau", "பௌ")

        ' - pa Series
        TAMIL.Add("p", "ப்")
        ' Same outputs as the b and B series.
        TAMIL.Add("pa", "ப")
        TAMIL.Add("paa", "பா")
        TAMIL.Add("pA", "பா")
        TAMIL.Add("pi", "பி")
        TAMIL.Add("pii", "பீ")
        TAMIL.Add("pu", "பு")
        TAMIL.Add("puu", "பூ")
        TAMIL.Add("pe", "பெ")
        TAMIL.Add("pee", "பே")
        TAMIL.Add("pai", "பை")
        TAMIL.Add("po", "பொ")
        TAMIL.Add("poo", "போ")
        TAMIL.Add("pau", "பௌ")

        ' - fa Series
        TAMIL.Add("f", "ப்")
        ' The f keys give ப as well, since the table has no separate letter for f.
        TAMIL.Add("fa", "ப")
        TAMIL.Add("faa", "பா")
        TAMIL.Add("fA", "பா")
        TAMIL.Add("fi", "பி")
        TAMIL.Add("fii", "பீ")
        TAMIL.Add("fu", "பு")
        TAMIL.Add("fuu", "பூ")
        TAMIL.Add("fe", "பெ")
        TAMIL.Add("fee", "பே")
        TAMIL.Add("fai", "பை")
        TAMIL.Add("fo", "பொ")
        TAMIL.Add("foo", "போ")
        TAMIL.Add("fau", "பௌ")


        ' - ma Series
        TAMIL.Add("m", "ம்")
        ' A standard series with the bare "m" giving ம் and the vowel endings on ம.
        TAMIL.Add("ma", "ம")
        TAMIL.Add("maa", "மா")
        TAMIL.Add("mA", "மா")
        TAMIL.Add("mi", "மி")
        TAMIL.Add("mii", "மீ")
        TAMIL.Add("mu", "மு")
        TAMIL.Add("muu", "மூ")
        TAMIL.Add("me", "மெ")
        TAMIL.Add("mee", "மே")
        TAMIL.Add("mai", "மை")
        TAMIL.Add("mo", "மொ")
        TAMIL.Add("moo", "மோ")
        TAMIL.Add("mau", "மௌ")

        ' - ya Series
        TAMIL.Add("y", "ய்")
        TAMIL.Add("ya", "ய")
        TAMIL.Add("yaa", "யா")
        TAMIL.Add("yA", "யா")
        TAMIL.Add("yi", "யி")
        TAMIL.Add("yii", "யீ")
        TAMIL.Add("yu", "யு")
        TAMIL.Add("yuu", "யூ")
        TAMIL.Add("ye", "யெ")
        TAMIL.Add("yee", "யே")
        TAMIL.Add("yai", "யை")
        TAMIL.Add("yo", "யொ")
        TAMIL.Add("yoo", "யோ")
        TAMIL.Add("yau", "யௌ")

        ' - ra Series
        TAMIL.Add("r", "ர்")
        ' Lowercase r gives ர, and uppercase R further down gives the different letter ற.
        TAMIL.Add("ra", "ர")
        TAMIL.Add("raa", "ரா")
        TAMIL.Add("rA", "ரா")
        TAMIL.Add("ri", "ரி")
        TAMIL.Add("rii", "ரீ")
        TAMIL.Add("ru", "ரு")
        TAMIL.Add("ruu", "ரூ")
        TAMIL.Add("re", "ரெ")
        TAMIL.Add("ree", "ரே")
        TAMIL.Add("rai", "ரை")
        TAMIL.Add("ro", "ரொ")
        TAMIL.Add("roo", "ரோ")
        TAMIL.Add("rau", "ரௌ")

        ' - la Series
        TAMIL.Add("l", "ல்")
        TAMIL.Add("la", "ல")
        TAMIL.Add("laa", "லா")
        TAMIL.Add("lA", "லா")
        TAMIL.Add("li", "லி")
        TAMIL.Add("lii", "லீ")
        TAMIL.Add("lu", "லு")
        TAMIL.Add("luu", "லூ")
        TAMIL.Add("le", "லெ")
        TAMIL.Add("lee", "லே")
        TAMIL.Add("lai", "லை")
        TAMIL.Add("lo", "லொ")
        TAMIL.Add("loo", "லோ")
        TAMIL.Add("lau", "லௌ")

        ' - Va Series
        TAMIL.Add("v", "வ்")
        ' The v series and the w series below give the same letter வ.
        TAMIL.Add("va", "வ")
        TAMIL.Add("vaa", "வா")
        TAMIL.Add("vA", "வா")
        TAMIL.Add("vi", "வி")
        TAMIL.Add("vii", "வீ")
        TAMIL.Add("vu", "வு")
        TAMIL.Add("vuu", "வூ")
        TAMIL.Add("ve", "வெ")
        TAMIL.Add("vee", "வே")
        TAMIL.Add("vai", "வை")
        TAMIL.Add("vo", "வொ")
        TAMIL.Add("voo", "வோ")
        TAMIL.Add("vau", "வௌ")


        ' - wa Series
        TAMIL.Add("w", "வ்")
        ' Same outputs as the v series.
        TAMIL.Add("wa", "வ")
        TAMIL.Add("waa", "வா")
        TAMIL.Add("wA", "வா")
        TAMIL.Add("wi", "வி")
        TAMIL.Add("wii", "வீ")
        TAMIL.Add("wu", "வு")
        TAMIL.Add("wuu", "வூ")
        TAMIL.Add("we", "வெ")
        TAMIL.Add("wee", "வே")
        TAMIL.Add("wai", "வை")
        TAMIL.Add("wo", "வொ")
        TAMIL.Add("woo", "வோ")
        TAMIL.Add("wau", "வௌ")

        ' - zha Series
        TAMIL.Add("z", "ழ்")
        ' The letter z stands for ழ, a letter with no plain Latin counterpart.
        TAMIL.Add("za", "ழ")
        TAMIL.Add("zaa", "ழா")
        TAMIL.Add("zA", "ழா")
        TAMIL.Add("zi", "ழி")
        TAMIL.Add("zii", "ழீ")
        TAMIL.Add("zu", "ழு")
        TAMIL.Add("zuu", "ழூ")
        TAMIL.Add("ze", "ழெ")
        TAMIL.Add("zee", "ழே")
        TAMIL.Add("zai", "ழை")
        TAMIL.Add("zo", "ழொ")
        TAMIL.Add("zoo", "ழோ")
        TAMIL.Add("zau", "ழௌ")

        ' - La Series
        TAMIL.Add("L", "ள்")
        ' Uppercase L gives ள, and lowercase l gives ல. As with N and R, only the letter case
        ' selects between them.
        TAMIL.Add("La", "ள")
        TAMIL.Add("Laa", "ளா")
        TAMIL.Add("LA", "ளா")
        TAMIL.Add("Li", "ளி")
        TAMIL.Add("Lii", "ளீ")
        TAMIL.Add("Lu", "ளு")
        TAMIL.Add("Luu", "ளூ")
        TAMIL.Add("Le", "ளெ")
        TAMIL.Add("Lee", "ளே")
        TAMIL.Add("Lai", "ளை")
        TAMIL.Add("Lo", "ளொ")
        TAMIL.Add("Loo", "ளோ")
        TAMIL.Add("Lau", "ளௌ")

        ' - Ra Series
        TAMIL.Add("R", "ற்")
        ' Uppercase R series, giving ற. Compare the lowercase r series, which gives ர.
        TAMIL.Add("Ra", "ற")
        TAMIL.Add("Raa", "றா")
        TAMIL.Add("RA", "றா")
        TAMIL.Add("Ri", "றி")
        TAMIL.Add("Rii", "றீ")
        TAMIL.Add("Ru", "று")
        TAMIL.Add("Ruu", "றூ")
        TAMIL.Add("Re", "றெ")
        TAMIL.Add("Ree", "றே")
        TAMIL.Add("Rai", "றை")
        TAMIL.Add("Ro", "றொ")
        TAMIL.Add("Roo", "றோ")
        TAMIL.Add("Rau", "றௌ")

        ' - na Series
        TAMIL.Add("n", "ன்")
        ' Plain "n" gives ன. Its keys are also the start of "ng", "nh" and "nj" keys, so "nha" has
        ' its own entry rather than being read as "n" followed by "ha".
        TAMIL.Add("na", "ன")
        TAMIL.Add("naa", "னா")
        TAMIL.Add("nA", "னா")
        TAMIL.Add("ni", "னி")
        TAMIL.Add("nii", "னீ")
        TAMIL.Add("nu", "னு")
        TAMIL.Add("nuu", "னூ")
        TAMIL.Add("ne", "னெ")
        TAMIL.Add("nee", "னே")
        TAMIL.Add("nai", "னை")
        TAMIL.Add("no", "னொ")
        TAMIL.Add("noo", "னோ")
        TAMIL.Add("nau", "னௌ")

        ' - sha Series
        TAMIL.Add("S", "ஸ்")
        ' Uppercase S gives ஸ, unlike lowercase s, which gives ச.
        TAMIL.Add("Sa", "ஸ")
        TAMIL.Add("Saa", "ஸா")
        TAMIL.Add("SA", "ஸா")
        TAMIL.Add("Si", "ஸி")
        TAMIL.Add("Sii", "ஸீ")
        TAMIL.Add("Su", "ஸு")
        TAMIL.Add("Suu", "ஸூ")
        TAMIL.Add("Se", "ஸெ")
        TAMIL.Add("See", "ஸே")
        TAMIL.Add("Sai", "ஸை")
        TAMIL.Add("So", "ஸொ")
        TAMIL.Add("Soo", "ஸோ")
        TAMIL.Add("Sau", "ஸௌ")


        ' - ha Series
        TAMIL.Add("h", "ஹ்")
        ' The h series and the uppercase H series below give identical outputs for ஹ.
        TAMIL.Add("ha", "ஹ")
        TAMIL.Add("haa", "ஹா")
        TAMIL.Add("hA", "ஹா")
        TAMIL.Add("hi", "ஹி")
        TAMIL.Add("hii", "ஹீ")
        TAMIL.Add("hu", "ஹு")
        TAMIL.Add("huu", "ஹூ")
        TAMIL.Add("he", "ஹெ")
        TAMIL.Add("hee", "ஹே")
        TAMIL.Add("hai", "ஹை")
        TAMIL.Add("ho", "ஹொ")
        TAMIL.Add("hoo", "ஹோ")
        TAMIL.Add("hau", "ஹௌ")

        ' - Ha Series
        TAMIL.Add("H", "ஹ்")
        ' Repeats the lowercase h series with an uppercase first letter.
        TAMIL.Add("Ha", "ஹ")
        TAMIL.Add("Haa", "ஹா")
        TAMIL.Add("HA", "ஹா")
        TAMIL.Add("Hi", "ஹி")
        TAMIL.Add("Hii", "ஹீ")
        TAMIL.Add("Hu", "ஹு")
        TAMIL.Add("Huu", "ஹூ")
        TAMIL.Add("He", "ஹெ")
        TAMIL.Add("Hee", "ஹே")
        TAMIL.Add("Hai", "ஹை")
        TAMIL.Add("Ho", "ஹொ")
        TAMIL.Add("Hoo", "ஹோ")
        TAMIL.Add("Hau", "ஹௌ")


        ' - Ja Series
        TAMIL.Add("j", "ஜ்")
        ' The j series gives ஜ with the standard vowel endings.
        TAMIL.Add("ja", "ஜ")
        TAMIL.Add("jaa", "ஜா")
        TAMIL.Add("jA", "ஜா")
        TAMIL.Add("ji", "ஜி")
        TAMIL.Add("jii", "ஜீ")
        TAMIL.Add("ju", "ஜு")
        TAMIL.Add("juu", "ஜூ")
        TAMIL.Add("je", "ஜெ")
        TAMIL.Add("jee", "ஜே")
        TAMIL.Add("jai", "ஜை")
        TAMIL.Add("jo", "ஜொ")
        TAMIL.Add("joo", "ஜோ")
        TAMIL.Add("jau", "ஜௌ")


        ' - sh Series
        TAMIL.Add("sh", "ஷ்")
        ' The sh series has no "shA" form, so its long vowel is written only as "shaa". "sh" is
        ' also the start of "shr", which gives the single entry ஸ்ரீ and has no vowel series.
        TAMIL.Add("sha", "ஷ")
        TAMIL.Add("shaa", "ஷா")
        TAMIL.Add("shi", "ஷி")
        TAMIL.Add("shii", "ஷீ")
        TAMIL.Add("shu", "ஷு")
        TAMIL.Add("shuu", "ஷூ")
        TAMIL.Add("she", "ஷெ")
        TAMIL.Add("shee", "ஷே")
        TAMIL.Add("shai", "ஷை")
        TAMIL.Add("sho", "ஷொ")
        TAMIL.Add("shoo", "ஷோ")
        TAMIL.Add("shau", "ஷௌ")


        ' - Sha Series
        TAMIL.Add("Sh", "க்ஷ்")
        ' "Sh" differs from "sh" only by case, yet gives the two-letter cluster க்ஷ rather than ஷ.
        ' The x series below produces the same outputs. Like sh, neither series has an uppercase-A
        ' long-vowel key.
        TAMIL.Add("Sha", "க்ஷ")
        TAMIL.Add("Shaa", "க்ஷா")
        TAMIL.Add("Shi", "க்ஷி")
        TAMIL.Add("Shii", "க்ஷீ")
        TAMIL.Add("Shu", "க்ஷு")
        TAMIL.Add("Shuu", "க்ஷூ")
        TAMIL.Add("She", "க்ஷெ")
        TAMIL.Add("Shee", "க்ஷே")
        TAMIL.Add("Shai", "க்ஷை")
        TAMIL.Add("Sho", "க்ஷொ")
        TAMIL.Add("Shoo", "க்ஷோ")
        TAMIL.Add("Shau", "க்ஷௌ")


        ' - x Series
        TAMIL.Add("x", "க்ஷ்")
        ' An alternative spelling for the same க்ஷ cluster as the Sh series.
        TAMIL.Add("xa", "க்ஷ")
        TAMIL.Add("xaa", "க்ஷா")
        TAMIL.Add("xi", "க்ஷி")
        TAMIL.Add("xii", "க்ஷீ")
        TAMIL.Add("xu", "க்ஷு")
        TAMIL.Add("xuu", "க்ஷூ")
        TAMIL.Add("xe", "க்ஷெ")
        TAMIL.Add("xee", "க்ஷே")
        TAMIL.Add("xai", "க்ஷை")
        TAMIL.Add("xo", "க்ஷொ")
        TAMIL.Add("xoo", "க்ஷோ")
        TAMIL.Add("xau", "க்ஷௌ")

        ' - Shr Series
        TAMIL.Add("shr", "ஸ்ரீ")

        ' The table is cleared before it is filled, so each call rebuilds it from nothing rather
        ' than adding keys that are already present.
        ArrWordList.Clear()
        ' Zero maps to an empty string, so a zero value adds no text when words are joined. Each
        ' other value ends in a space, so joined words stay apart: entries 40 and 5 give "Forty
        ' Five ".
        ArrWordList.Add(0L, "")
        ArrWordList.Add(1L, "One ")
        ArrWordList.Add(2L, "Two ")
        ArrWordList.Add(3L, "Three ")
        ArrWordList.Add(4L, "Four ")
        ArrWordList.Add(5L, "Five ")
        ArrWordList.Add(6L, "Six ")
        ArrWordList.Add(7L, "Seven ")
        ArrWordList.Add(8L, "Eight ")
        ArrWordList.Add(9L, "Nine ")
        ' Each number from 1 to 20 has its own word. From there up to 90 only whole tens are
        ' listed, so a value such as 21 has to be built from 20 and 1.
        ArrWordList.Add(10L, "Ten ")
        ArrWordList.Add(11L, "Eleven ")
        ArrWordList.Add(12L, "Twelve ")
        ArrWordList.Add(13L, "Thirteen ")
        ArrWordList.Add(14L, "Fourteen ")
        ArrWordList.Add(15L, "Fifteen ")
        ArrWordList.Add(16L, "Sixteen ")
        ArrWordList.Add(17L, "Seventeen ")
        ArrWordList.Add(18L, "Eighteen ")
        ArrWordList.Add(19L, "Nineteen ")
        ArrWordList.Add(20L, "Twenty ")
        ArrWordList.Add(30L, "Thirty ")
        ArrWordList.Add(40L, "Forty ")
        ArrWordList.Add(50L, "Fifty ")
        ArrWordList.Add(60L, "Sixty ")
        ArrWordList.Add(70L, "Seventy ")
        ArrWordList.Add(80L, "Eighty ")
        ArrWordList.Add(90L, "Ninety ")
        ' The scale words follow the Indian grouping. Hundred is 100 and Thousand is 1,000, and
        ' after that each step is a hundred times the last: Lakh 100,000, Crore 10,000,000, Arab
        ' 1,000,000,000, Kharab 100,000,000,000.
        ArrWordList.Add(100L, "Hundred ")
        ArrWordList.Add(1000L, "Thousand ")
        ArrWordList.Add(100000L, "Lakh ")
        ArrWordList.Add(10000000L, "Crore ")
        ArrWordList.Add(1000000000L, "Arab ")
        ArrWordList.Add(100000000000L, "Kharab ")

        ' Unlike ArrWordList, this table uses string keys. That lets "20" and "020" be different
        ' entries, which would collapse to one key if they were numbers. It is cleared first for
        ' the same reason as ArrWordList.
        tArrWordList.Clear()
        ' There is no "0" key here, unlike ArrWordList, so this table has no entry for zero.
        tArrWordList.Add("1", "ஒன்று ")
        tArrWordList.Add("2", "இரண்டு ")
        tArrWordList.Add("3", "மூன்று ")
        tArrWordList.Add("4", "நான்கு ")
        tArrWordList.Add("5", "ஐந்து ")
        tArrWordList.Add("6", "ஆறு ")
        tArrWordList.Add("7", "ஏழு ")
        tArrWordList.Add("8", "எட்டு ")
        tArrWordList.Add("9", "ஒன்பது ")
        tArrWordList.Add("10", "பத்து ")
        tArrWordList.Add("11", "பதினொன்று ")
        tArrWordList.Add("12", "பன்னிரெண்டு ")
        tArrWordList.Add("13", "பதிமூன்று ")
        tArrWordList.Add("14", "பதிநான்கு ")
        tArrWordList.Add("15", "பதினைந்து ")
        tArrWordList.Add("16", "பதினாறு ")
        tArrWordList.Add("17", "பதினேழு ")
        tArrWordList.Add("18", "பதினெட்டு ")
        tArrWordList.Add("19", "பத்தொன்பது ")
        tArrWordList.Add("20", "இருபது ")
        tArrWordList.Add("30", "முப்பது ")
        tArrWordList.Add("40", "நாப்பது ")
        tArrWordList.Add("50", "ஐம்பது ")
        tArrWordList.Add("60", "அறுபது ")
        tArrWordList.Add("70", "எழுபது ")
        tArrWordList.Add("80", "எண்பது ")
        tArrWordList.Add("90", "தொண்ணூறு ")
        tArrWordList.Add("100", "நூறு ")
        ' Each whole hundred from 200 to 900 has its own Tamil word here. The English table, by
        ' contrast, has only a single Hundred entry.
        tArrWordList.Add("200", "இருநூறு ")
        tArrWordList.Add("300", "முந்நூறு ")
        tArrWordList.Add("400", "நாநூறு ")
        tArrWordList.Add("500", "ஐநூறு ")
        tArrWordList.Add("600", "அறுநூறு ")
        tArrWordList.Add("700", "எழுநூறு ")
        tArrWordList.Add("800", "எண்நூறு ")
        tArrWordList.Add("900", "தொள்ளாயிரம் ")
        tArrWordList.Add("1000", "ஆயிரம் ")
        tArrWordList.Add("100000", "லட்சம் ")
        tArrWordList.Add("10000000", "கோடி ")
        tArrWordList.Add("1000000000", "கராட் ")
        tArrWordList.Add("100000000000", "மராட் ")
        ' Keys with a leading "0" hold the joining form of the same number, the form used before
        ' another number word. For example, "20" gives இருபது on its own, while "020" followed by
        ' "1" gives "இருபத்து ஒன்று ".
        tArrWordList.Add("020", "இருபத்து ")
        tArrWordList.Add("030", "முப்பத்து ")
        tArrWordList.Add("040", "நாப்பத்து ")
        tArrWordList.Add("050", "ஐம்பத்து ")
        tArrWordList.Add("060", "அறுபத்து ")
        tArrWordList.Add("070", "எழுபத்து ")
        tArrWordList.Add("080", "எண்பத்து ")
        tArrWordList.Add("090", "தொண்ணூற்று ")
        ' The hundreds also have joining forms. For example, "0100" gives நூற்று where "100" gives
        ' நூறு.
        tArrWordList.Add("0100", "நூற்று ")
        tArrWordList.Add("0200", "இருநூற்று ")
        tArrWordList.Add("0300", "முந்நூற்று ")
        tArrWordList.Add("0400", "நாநூற்று ")
        tArrWordList.Add("0500", "ஐநூற்று ")
        tArrWordList.Add("0600", "அறுநூற்று ")
        tArrWordList.Add("0700", "எழுநூற்று ")
        tArrWordList.Add("0800", "எண்நூற்று ")
        tArrWordList.Add("0900", "தொள்ளாயிரத்து ")
        ' The scale words have joining forms too: "01000" gives ஆயிரத்து, while "1000" gives
        ' ஆயிரம்.
        tArrWordList.Add("01000", "ஆயிரத்து ")
        tArrWordList.Add("0100000", "லட்சத்து ")
        ' From crore upward, the joining form ends in -யே rather than -த்து. For example,
        ' "010000000" gives கோடியே.
        tArrWordList.Add("010000000", "கோடியே ")
        tArrWordList.Add("01000000000", "கராட்டியே ")
        tArrWordList.Add("0100000000000", "மராட்டியே ")
    End Sub

End Class
