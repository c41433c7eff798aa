Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormIREQ
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets Handles clauses attach their events. Renaming or removing
    ''' one of these fields breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents TableLayoutPanel2 As Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Label numbers do not follow declaration order: Label10 comes before Label1 and Label112 sits
    ''' near the end. The order of this list therefore cannot be used to locate a label on the form,
    ''' and numbering gaps do not mean a label was removed.
    ''' </summary>
    Friend WithEvents Label10 As Windows.Forms.Label
    Friend WithEvents Label15 As Windows.Forms.Label
    Friend WithEvents Label16 As Windows.Forms.Label
    Friend WithEvents Label17 As Windows.Forms.Label
    Friend WithEvents Label18 As Windows.Forms.Label
    Friend WithEvents Label19 As Windows.Forms.Label
    Friend WithEvents Label20 As Windows.Forms.Label
    Friend WithEvents Label21 As Windows.Forms.Label
    Friend WithEvents Label23 As Windows.Forms.Label
    Friend WithEvents Label25 As Windows.Forms.Label
    Friend WithEvents Label14 As Windows.Forms.Label
    Friend WithEvents Label13 As Windows.Forms.Label
    Friend WithEvents Label12 As Windows.Forms.Label
    Friend WithEvents Label11 As Windows.Forms.Label
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents Label43 As Windows.Forms.Label
    Friend WithEvents Label40 As Windows.Forms.Label
    Friend WithEvents Label39 As Windows.Forms.Label
    Friend WithEvents Label38 As Windows.Forms.Label
    Friend WithEvents Label37 As Windows.Forms.Label
    Friend WithEvents Label35 As Windows.Forms.Label
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents Label5 As Windows.Forms.Label
    Friend WithEvents Label6 As Windows.Forms.Label
    Friend WithEvents Label7 As Windows.Forms.Label
    Friend WithEvents Label8 As Windows.Forms.Label
    Friend WithEvents Label9 As Windows.Forms.Label
    Friend WithEvents Label26 As Windows.Forms.Label
    Friend WithEvents Label27 As Windows.Forms.Label
    Friend WithEvents Label28 As Windows.Forms.Label
    Friend WithEvents Label29 As Windows.Forms.Label
    Friend WithEvents Label30 As Windows.Forms.Label
    Friend WithEvents Label31 As Windows.Forms.Label
    Friend WithEvents Label32 As Windows.Forms.Label
    Friend WithEvents Label33 As Windows.Forms.Label
    Friend WithEvents Label34 As Windows.Forms.Label
    Friend WithEvents Label36 As Windows.Forms.Label
    Friend WithEvents Label44 As Windows.Forms.Label
    Friend WithEvents Label47 As Windows.Forms.Label
    Friend WithEvents Label48 As Windows.Forms.Label
    ''' <summary>
    ''' Assigning a different Button to this WithEvents field detaches the Handles wiring from the
    ''' old instance and attaches it to the new one. The field is Nothing until a control is
    ''' assigned.
    ''' </summary>
    Friend WithEvents Bt_exit As Windows.Forms.Button
    Friend WithEvents Label81 As Windows.Forms.Label
    Friend WithEvents Label78 As Windows.Forms.Label
    Friend WithEvents Label77 As Windows.Forms.Label
    Friend WithEvents Label76 As Windows.Forms.Label
    Friend WithEvents Label73 As Windows.Forms.Label
    Friend WithEvents Label72 As Windows.Forms.Label
    Friend WithEvents Label71 As Windows.Forms.Label
    Friend WithEvents Label70 As Windows.Forms.Label
    Friend WithEvents Label69 As Windows.Forms.Label
    Friend WithEvents Label68 As Windows.Forms.Label
    Friend WithEvents Label67 As Windows.Forms.Label
    Friend WithEvents Label66 As Windows.Forms.Label
    Friend WithEvents Label65 As Windows.Forms.Label
    Friend WithEvents Label64 As Windows.Forms.Label
    Friend WithEvents Label63 As Windows.Forms.Label
    Friend WithEvents Label62 As Windows.Forms.Label
    Friend WithEvents Label61 As Windows.Forms.Label
    Friend WithEvents Label60 As Windows.Forms.Label
    Friend WithEvents Label59 As Windows.Forms.Label
    Friend WithEvents Label58 As Windows.Forms.Label
    Friend WithEvents Label57 As Windows.Forms.Label
    Friend WithEvents Label56 As Windows.Forms.Label
    Friend WithEvents Label55 As Windows.Forms.Label
    Friend WithEvents Label54 As Windows.Forms.Label
    Friend WithEvents Label53 As Windows.Forms.Label
    Friend WithEvents Label52 As Windows.Forms.Label
    Friend WithEvents Label51 As Windows.Forms.Label
    Friend WithEvents Label50 As Windows.Forms.Label
    Friend WithEvents Label82 As Windows.Forms.Label
    Friend WithEvents Label86 As Windows.Forms.Label
    Friend WithEvents Label85 As Windows.Forms.Label
    Friend WithEvents Label84 As Windows.Forms.Label
    Friend WithEvents Label83 As Windows.Forms.Label
    Friend WithEvents Label41 As Windows.Forms.Label
    Friend WithEvents Label24 As Windows.Forms.Label
    Friend WithEvents Label22 As Windows.Forms.Label
    Friend WithEvents Label45 As Windows.Forms.Label
    Friend WithEvents Label42 As Windows.Forms.Label
    Friend WithEvents Label80 As Windows.Forms.Label
    Friend WithEvents Label79 As Windows.Forms.Label
    Friend WithEvents Label75 As Windows.Forms.Label
    Friend WithEvents Label74 As Windows.Forms.Label
    Friend WithEvents Label46 As Windows.Forms.Label
    Friend WithEvents Label112 As Windows.Forms.Label
    ''' <summary>
    ''' Like Bt_exit, this button is reached only through its field name. Code that enables, hides
    ''' or replaces it must use this exact identifier, because VB matches names without regard to
    ''' case but does match underscores.
    ''' </summary>
    Friend WithEvents Bt_report As Windows.Forms.Button
    Friend WithEvents Panel2 As Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel3 As Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' These labels share the suffixes Ta, Tg, Tr and Va, and WCI and RH further down, across the
    ''' sy, text and val prefixes, giving one three-label set per suffix. Keeping a new quantity on
    ''' the same prefix and suffix scheme lets its labels be found and updated together.
    ''' </summary>
    Friend WithEvents Lb_sy_Ta As Windows.Forms.Label
    Friend WithEvents Lb_sy_Tg As Windows.Forms.Label
    Friend WithEvents Lb_sy_Tr As Windows.Forms.Label
    Friend WithEvents Lb_sy_Va As Windows.Forms.Label
    Friend WithEvents Lb_text_Ta As Windows.Forms.Label
    Friend WithEvents Lb_text_Tg As Windows.Forms.Label
    Friend WithEvents Lb_text_Tr As Windows.Forms.Label
    Friend WithEvents Lb_text_Va As Windows.Forms.Label
    Friend WithEvents Lb_val_Ta As Windows.Forms.Label
    Friend WithEvents Lb_val_Tg As Windows.Forms.Label
    Friend WithEvents Lb_val_Tr As Windows.Forms.Label
    Friend WithEvents Lb_val_Va As Windows.Forms.Label
    Friend WithEvents Lb_data As Windows.Forms.Label
    Friend WithEvents GroupBox4 As Windows.Forms.GroupBox
    Friend WithEvents Panel1 As Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel5 As Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Label_6, Label_12 and similar names are separate identifiers from Label6 or Label12, because
    ''' the underscore is part of the name. Mixing them up compiles without error whenever both
    ''' exist, and the wrong label gets changed.
    ''' </summary>
    Friend WithEvents Label_6 As Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is always a String. Any numeric use needs a conversion, and CDbl or
    ''' Double.Parse throws on text that is not a number, including an empty box.
    ''' </summary>
    Friend WithEvents TextBox_2 As Windows.Forms.TextBox
    Friend WithEvents TextBox_1 As Windows.Forms.TextBox
    Friend WithEvents Label_12 As Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As Windows.Forms.TableLayoutPanel
    Friend WithEvents Label_13 As Windows.Forms.Label
    ''' <summary>
    ''' L_12 and L_14 use a shorter prefix than the Label_ fields around them. They are still
    ''' ordinary Label fields, and the prefix has no effect on behaviour.
    ''' </summary>
    Friend WithEvents L_14 As Windows.Forms.Label
    Friend WithEvents Label_16 As Windows.Forms.Label
    Friend WithEvents Label_5 As Windows.Forms.Label
    Friend WithEvents L_12 As Windows.Forms.Label
    Friend WithEvents Label_4 As Windows.Forms.Label
    Friend WithEvents Label_30 As Windows.Forms.Label
    Friend WithEvents Lb_val_WCI As Windows.Forms.Label
    Friend WithEvents Lb_text_WCI As Windows.Forms.Label
    Friend WithEvents Lb_sy_WCI As Windows.Forms.Label
    Friend WithEvents Lb_sy_RH As Windows.Forms.Label
    Friend WithEvents Lb_text_RH As Windows.Forms.Label
    Friend WithEvents Lb_val_RH As Windows.Forms.Label
    Friend WithEvents Panel3 As Windows.Forms.Panel
    Friend WithEvents Label_87 As Windows.Forms.Label
    Friend WithEvents TableLayoutPanel6 As Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The LbText_, LbName_, LbUm_, LbNeutralVal_ and LbMinVal_ prefixes are combined with the
    ''' IREQ, Dlim and Iclr suffixes to form a grid of labels. LbMin_IREQ_Dlim and
    ''' LbNeutral_IREQ_Dlim break that pattern by carrying two suffixes, so a search on one suffix
    ''' alone misses them.
    ''' </summary>
    Friend WithEvents LbText_Dlim As Windows.Forms.Label
    Friend WithEvents LbText_Iclr As Windows.Forms.Label
    Friend WithEvents LbText_IREQ As Windows.Forms.Label
    Friend WithEvents LbName_IREQ As Windows.Forms.Label
    Friend WithEvents LbNeutralVal_IREQ As Windows.Forms.Label
    Friend WithEvents LbName_Dlim As Windows.Forms.Label
    Friend WithEvents LbUm_Dlim As Windows.Forms.Label
    Friend WithEvents LbUm_IREQ As Windows.Forms.Label
    Friend WithEvents LbUm_Iclr As Windows.Forms.Label
    Friend WithEvents LbName_Iclr As Windows.Forms.Label
    Friend WithEvents LbNeutralVal_Dlim As Windows.Forms.Label
    Friend WithEvents LbMinVal_IREQ As Windows.Forms.Label
    Friend WithEvents LbNeutralVal_Iclr As Windows.Forms.Label
    Friend WithEvents LbMin_IREQ_Dlim As Windows.Forms.Label
    Friend WithEvents LbMinVal_Iclr As Windows.Forms.Label
    Friend WithEvents LbMinVal_Dlim As Windows.Forms.Label
    Friend WithEvents LbNeutral_IREQ_Dlim As Windows.Forms.Label
    Friend WithEvents TableLayoutPanel7 As Windows.Forms.TableLayoutPanel
    Friend WithEvents LbText_RT As Windows.Forms.Label
    Friend WithEvents LbName_RT As Windows.Forms.Label
    Friend WithEvents LbNeutral_RT As Windows.Forms.Label
    Friend WithEvents LbVal_RT As Windows.Forms.Label
    Friend WithEvents LbUm_RT As Windows.Forms.Label
    ''' <summary>
    ''' Each panel is paired with a title label and, by name, with one of the radio buttons Rb_IREQ
    ''' and Rb_RT. The names are the only link shown here, and nothing in these declarations
    ''' enforces the pairing.
    ''' </summary>
    Friend WithEvents Panel_IREQ As Windows.Forms.Panel
    Friend WithEvents LbTitle_IREQ As Windows.Forms.Label
    Friend WithEvents Panel_RT As Windows.Forms.Panel
    Friend WithEvents LbTitle_RT As Windows.Forms.Label
    ''' <summary>
    ''' Windows Forms makes radio buttons that share a parent container mutually exclusive. If these
    ''' two share one, checking either clears the other without extra code.
    ''' </summary>
    Friend WithEvents Rb_RT As Windows.Forms.RadioButton
    Friend WithEvents Rb_IREQ As Windows.Forms.RadioButton

    ''' <summary>
    ''' Fields declared with Dim at class level are Private to FormIREQ and belong to each form
    ''' instance, so every method of the form reads and writes the same copies. This String starts
    ''' as Nothing rather than as text until something assigns it.
    ''' </summary>
    Dim Form_RTminimal_value As String
    Dim M As Double             'dispendio energetico prodotto dal corpo umano
    ''' <summary>
    ''' Stored in °C like the other temperatures. A Stefan–Boltzmann term built with boltzmann needs
    ''' absolute values, so 273.15 must be added first. For example, −10 °C becomes 263.15 K, whose
    ''' fourth power is about 4.795e9.
    ''' </summary>
    Dim Ta As Double            'temperatura ambiente (°C)
    Dim Tr As Double            'temperatura radiante (°C)
    Dim p As Double
    Dim w As Double
    Dim v As Double             'Velocità media dell'aria (m/s)
    ''' <summary>
    ''' Held on a 0–100 percentage scale, so 60 % is stored as 60 rather than 0.6. Wherever a
    ''' fraction is needed the value must first be divided by 100.
    ''' </summary>
    Dim rh As Double            'Umidità relativa (%)
    ''' <summary>
    ''' Tsk is declared in °C beside Ta and Tr, so the absolute-temperature conversion described for
    ''' Ta applies equally to it wherever a radiative term uses it.
    ''' </summary>
    Dim Tsk As Double           '(°C) Temperatura media superficie corpo.
    Dim wetness As Double       'Livello della sudorazione (wetness).
    Dim Tex As Double
    Dim Pex As Double
    Dim Psks As Double
    Dim fcl As Double           '(incremento di area)
    Dim Wk As Double
    Dim vp As Double            'Resistenza al vapore dell'abbigliamento.
    Dim Icl As Double           'Isolamento delle vesti
    ''' <summary>
    ''' Icl, Iclr and IclCorr are three separate Double fields. Writing one does not update the
    ''' others, so code that changes an insulation value must recompute the dependent ones itself,
    ''' in the order it needs them.
    ''' </summary>
    Dim Iclr As Double          'Isolamento delle vesti modificato
    Dim Pa As Double            'Pressione parziale di vapore acqueo
    Dim Tcl As Double           'Temperatura della superficie delle vesti
    Dim hc As Double            'Coefficiente di scambio termico convettivo
    Dim hr As Double            'Coefficiente di scambio termico radiante
    ''' <summary>
    ''' The IREQ field is independent of IREQneutral and IREQminimal. Assigning it does not fill
    ''' either of the pair, and none of them is cleared between runs unless a method resets it.
    ''' </summary>
    Dim IREQ As Double
    Dim Ia As Double
    Dim Rt As Double
    Dim factor As Double
    ''' <summary>
    ''' As a Double, Balance can hold NaN or Infinity after an upstream division by zero, because
    ''' Double arithmetic does not throw. NaN compares False with every number, itself included.
    ''' </summary>
    Dim Balance As Double
    Dim R As Double
    Dim C As Double
    Dim Hres As Double
    Dim E As Double
    Dim S As Double
    ''' <summary>
    ''' DLE is separate from DLEneutral and DLEminimal in the same way IREQ is separate from its
    ''' pair. A value written here does not reach those fields.
    ''' </summary>
    Dim DLE As Double
    Dim ArAdu As Double
    ''' <summary>
    ''' Because these working fields live for the lifetime of the form instance, a second
    ''' calculation starts from whatever the first one left behind. Any value not overwritten keeps
    ''' its earlier result.
    ''' </summary>
    Dim calculation As Double
    Dim IclCorr As Double

    ''' <summary>
    ''' Declared as a Double like the working values around it, so it also reads as 0 until
    ''' something assigns it.
    ''' </summary>
    Dim slask As Double
    ''' <summary>
    ''' Although named as a selector, worktype is a Double. Equality against whole numbers is exact
    ''' for integers up to 2^53, so a Select Case on 1, 2 or 3 behaves as it would with an Integer.
    ''' A computed value such as 2.9999999 would not match 3, however.
    ''' </summary>
    Dim worktype As Double
    ''' <summary>
    ''' These four Doubles read as 0 until assigned. A displayed 0 cannot be told apart from a value
    ''' that was never computed.
    ''' </summary>
    Dim IREQneutral As Double
    Dim IREQminimal As Double
    ''' <summary>
    ''' DLEneutral and DLEminimal mirror IREQneutral and IREQminimal, and the Neutral and Min label
    ''' columns such as LbNeutralVal_Dlim and LbMinVal_Dlim. Only the names tie a field to its
    ''' label, so renaming one side leaves the other unchanged.
    ''' </summary>
    Dim DLEneutral As Double
    Dim DLEminimal As Double

End Class
