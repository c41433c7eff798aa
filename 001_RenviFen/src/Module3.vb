''' <summary>
''' Gathers shared string constants in a module, so other code can use them without qualification.
''' There are three kinds: short codes grouped by a leading block number, twelve table names, and
''' two text labels for the model. No method or state lives here. Other code only reads these
''' values, so editing a value changes its meaning for every caller that uses the constant.
''' </summary>
Module Module3

    ''' <summary>
    ''' In this first group each constant's value is the same text as its identifier, so the
    ''' constant and its string form can stand in for one another. Most of the other groups follow
    ''' the same pattern. Within a group the codes are declared out of numeric order, so look a code
    ''' up by name rather than by position.
    ''' </summary>
    Public Const B1_1 As String = "B1_1"
    Public Const B1_8 As String = "B1_8"
    Public Const B1_2 As String = "B1_2"
    Public Const B1_3 As String = "B1_3"
    Public Const B1_4 As String = "B1_4"
    Public Const B1_6 As String = "B1_6"
    Public Const B1_5 As String = "B1_5"
    Public Const B1_7 As String = "B1_7"

    Public Const B2_6 As String = "B2_6"
    Public Const B2_7 As String = "B2_7"
    Public Const B2_8 As String = "B2_8"
    Public Const B2_1 As String = "B2_1"
    Public Const B2_2 As String = "B2_2"
    Public Const B2_3 As String = "B2_3"
    Public Const B2_4 As String = "B2_4"

    Public Const B3_2 As String = "B3_2"
    Public Const B3_3 As String = "B3_3"
    Public Const B3_7 As String = "B3_7"
    Public Const B3_9 As String = "B3_9"
    Public Const B3_1 As String = "B3_1"
    Public Const B3_5 As String = "B3_5"
    Public Const B3_6 As String = "B3_6"
    Public Const B3_8 As String = "B3_8"
    Public Const B3_4 As String = "B3_4"

    Public Const B4_4 As String = "B4_4"
    Public Const B4_3 As String = "B4_3"
    Public Const B4_2 As String = "B4_2"
    Public Const B4_1 As String = "B4_1"
    Public Const B4_6 As String = "B4_6"
    Public Const B4_7 As String = "B4_7"
    Public Const B5_2 As String = "B5_2"
    Public Const B5_3 As String = "B5_3"


    ''' <summary>
    ''' The B6 block runs from B6_1 to B6_11 here; B6_12 is declared further down among the B10
    ''' codes.
    ''' </summary>
    Public Const B6_1 As String = "B6_1"
    Public Const B6_2 As String = "B6_2"
    Public Const B6_3 As String = "B6_3"
    Public Const B6_11 As String = "B6_11"
    Public Const B6_4 As String = "B6_4"
    Public Const B6_7 As String = "B6_7"
    Public Const B6_5 As String = "B6_5"
    Public Const B6_6 As String = "B6_6"
    Public Const B6_8 As String = "B6_8"
    Public Const B6_9 As String = "B6_9"
    Public Const B6_10 As String = "B6_10"

    Public Const B7_6 As String = "B7_6"
    Public Const B7_8 As String = "B7_8"
    Public Const B7_3 As String = "B7_3"
    Public Const B7_5 As String = "B7_5"
    Public Const B7_7 As String = "B7_7"
    Public Const B7_1 As String = "B7_1"
    Public Const B7_2 As String = "B7_2"
    Public Const B7_4 As String = "B7_4"

    Public Const B8_6 As String = "B8_6"
    Public Const B8_3 As String = "B8_3"
    Public Const B8_5 As String = "B8_5"
    Public Const B8_4 As String = "B8_4"
    Public Const B8_1 As String = "B8_1"
    Public Const B8_2 As String = "B8_2"
    ''' <summary>
    ''' B4_5, B5_1 and B5_4 are declared among the B8 and B9 codes instead of with their own blocks.
    ''' Declaration order has no effect on a constant, so placing a new code anywhere compiles the
    ''' same way, but keeping it with its block makes it easier to find.
    ''' </summary>
    Public Const B4_5 As String = "B4_5"
    Public Const B5_1 As String = "B5_1"
    Public Const B5_4 As String = "B5_4"
    Public Const B9_5 As String = "B9_5"
    Public Const B9_3 As String = "B9_3"
    Public Const B9_2 As String = "B9_2"
    Public Const B9_7 As String = "B9_7"
    Public Const B9_4 As String = "B9_4"
    Public Const B9_1 As String = "B9_1"
    Public Const B10_4 As String = "B10_4"

    Public Const B10_2 As String = "B10_2"
    Public Const B10_1 As String = "B10_1"
    Public Const B10_6 As String = "B10_6"
    Public Const B10_7 As String = "B10_7"
    Public Const B10_0 As String = "B0_0"
    Public Const B10_12 As String = "B10_12"
    Public Const B10_10 As String = "B10_10"
    Public Const B10_11 As String = "B10_11"
    Public Const B10_3 As String = "B10_3"
    Public Const B10_16 As String = "B10_16"
    Public Const B10_13 As String = "B10_13"
    Public Const B10_14 As String = "B10_14"
    Public Const B10_15 As String = "B10_15"
    Public Const B10_9 As String = "B10_9"
    Public Const B6_12 As String = "B6_12"
    ''' <summary>
    ''' The B11 codes run without gaps from B11_1 to B11_8, unlike several earlier blocks where some
    ''' numbers are absent.
    ''' </summary>
    Public Const B11_1 As String = "B11_1"
    Public Const B11_2 As String = "B11_2"
    Public Const B11_3 As String = "B11_3"
    Public Const B11_4 As String = "B11_4"
    Public Const B11_5 As String = "B11_5"
    Public Const B11_6 As String = "B11_6"
    Public Const B11_7 As String = "B11_7"
    Public Const B11_8 As String = "B11_8"


    Public Const B12_1 As String = "B12_1"
    Public Const B12_2 As String = "B12_2"
    Public Const B12_3 As String = "B12_3"
    Public Const B12_4 As String = "B12_4"
    Public Const B12_5 As String = "B12_5"
    Public Const B13_1 As String = "B13_1"
    Public Const B13_2 As String = "B13_2"
    Public Const B13_3 As String = "B13_3"
    Public Const B13_4 As String = "B13_4"
    Public Const B13_6 As String = "B13_6"
    Public Const B13_8 As String = "B13_8"
    Public Const B13_9 As String = "B13_9"
    Public Const B13_10 As String = "B13_10"
    Public Const B13_11 As String = "B13_11"
    Public Const B13_12 As String = "B13_12"
    Public Const B13_13 As String = "B13_13"
    Public Const B13_14 As String = "B13_14"

    Public Const B14_1 As String = "B14_1"
    Public Const B14_2 As String = "B14_2"
    Public Const B14_4 As String = "B14_4"
    Public Const B14_5 As String = "B14_5"
    Public Const B14_6 As String = "B14_6"

    'NOMI delle Tabelle
    Public Const NOME_TAB_1 As String = "Conf_AttB"
    ''' <summary>
    ''' These values continue the table-name series that begins with NOME_TAB_1 just above and ends
    ''' at NOME_TAB_12. Each one is a plain table name without a schema prefix.
    ''' </summary>
    Public Const NOME_TAB_2 As String = "Conf_AttBVal"
    Public Const NOME_TAB_3 As String = "Conf_AttE"
    Public Const NOME_TAB_4 As String = "Conf_AttESub1"
    Public Const NOME_TAB_5 As String = "Conf_AttEVal"
    Public Const NOME_TAB_6 As String = "Conf_VestB1"
    Public Const NOME_TAB_7 As String = "Conf_VestB1Val"
    Public Const NOME_TAB_8 As String = "Conf_VestB2"
    Public Const NOME_TAB_9 As String = "Conf_VestB2Val"
    Public Const NOME_TAB_10 As String = "Conf_VestB3"
    Public Const NOME_TAB_11 As String = "Conf_VestG"
    Public Const NOME_TAB_12 As String = "Conf_VestL"


    ''' <summary>
    ''' These are Const values, so the compiler copies the text into any other assembly that uses
    ''' them; after changing either one, rebuild those assemblies as well or they will keep the old
    ''' text.
    ''' </summary>
    Public Const TXTNOMEMODELLO As String = "Model HD32.1"
    Public Const TXTDESCRIZIONEMODELLO As String = "RenviFen"


End Module
