Imports System.ComponentModel
Imports System.Drawing.Printing
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.Rendering
Imports ZedGraph


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One As clause at the end types every name in this list, so all of these are Double and start
    ''' at 0. A name given its own As clause partway through would pass that type to every name
    ''' before it, back to the previous As, so new fields belong at the end or in a separate Dim.
    ''' These fields live as long as the form, so a value from one calculation stays for the next
    ''' unless it is assigned again.
    ''' </summary>
    Dim Duration, _airTemperature, _radiantTemperature, _airVelocity, _relativeHumidity, _vapourPressure, accl, Drink, _Height, weight, _metabolicRate, _clothingInsulation, posture, imst, _clothingPermeability, _reflectivity,
        THETA, Walksp, Work, _bodySurfaceArea, spHeat, _sweatPredicted, SWtot, _rectalTemperature, _coreTemperature, _skinTemperature, Tcreq, _weightedSkinCoreTemperature, Dlimtre,
        Dlimloss50, Dlimloss95, Dmax50, Dmax95, ConstTeq, ConstTsk, ConstSW, _initialSkinTemperature, _initialRectalTemperature, _initialCoreTemperature, Tcreq0,
        _initialWeightedTemperature, defspeed, defdir, Ardu, SWmax, Wmax, Tcreqm, dStoreq, Tskeqcl, _skinEquilibriumNude, Tskeq,
        _skinVapourPressure, Iclst, _clothingAreaFactor, Iast, Itotst, Var, Vaux, Waux, _clothingCorrection, _airLayerCorrection, CORtot, Itotdyn, IAdyn, Icldyn, _evaporationCorrection,
        _moistureInsulationDynamic, _dynamicResistance, Texp, Cres, Eres, _dynamicConvectiveHeat, _auxResistance, _clothingResistance, _clothingTemperature, _heatRadiation, _nextClothingTemperature, Conv, _radiantHeatFlux, Emax, Ereq, wreq,
        SWreq, Eveff, _evaporationPotential, dStorage, _nextCoreTemperature, _sweatTotalGrams As Double
#Region "Variables"




#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
