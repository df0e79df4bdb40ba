' Holds the state of a Windows Forms form as class-level fields, along with a Dispose override
' that releases the designer's component container. Because the class is Partial, any member of
' the form can read and write these fields directly, and the fields keep their values between
' calls for the life of the form instance. Fields without initializers start at their type
' defaults: zero for numbers, False for Boolean, Nothing for String, and empty values for TimeSpan
' and Color. A few fields are Public or Shared, so code outside a single instance can reach them.
Imports System.IO.Ports
Imports System.Threading
Imports System.Management

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DynoMonitor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose still runs if disposing the components throws,
        ' so the base Form always releases its own resources.
        Try
            ' disposing is True on an explicit Dispose call and False when called from the
            ' finalizer, so managed components are released only in the first case. components
            ' stays Nothing when the designer created no container, and the check avoids a
            ' NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets each base class in the Form chain apply the same
            ' explicit-versus-finalizer rule.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' ******************************************** Global Form Names  *************************************

    ' *********************** Variables for all Controll loop termonology use **************************

    Private RXtxt As String                 ' String RX from COM Port to Process in Normal Dyno code
    Private x As Integer                    ' Subroutine calls sequence control
    '======================== Program Timers and Cycle time  ==================================
    Dim tsw As TimeSpan                     ' time span for program timer
    ''' <summary>
    ''' Until it is assigned, this holds TimeSpan.Zero, so a difference taken against it measures
    ''' from zero.
    ''' </summary>
    Dim tstartWDT As TimeSpan               ' start time of watch dog timer
    Dim ann As String                       'program eng notation

    '=============== Old variables used for averaging
    Private pal As Boolean
    ''' <summary>
    ''' Dim at class level declares a Private field, the same access as the Private keyword used on
    ''' the neighbouring lines.
    ''' </summary>
    Dim panach As Integer
    Dim pam As Integer
    Private psc As Integer
    Private plm As Integer
    Private pgrafanach As Integer
    Private prun As Integer
    Private pc As Integer
    Private precentrpm As Double
    Private precenttrq As Double
    Private paf As Double
    Private prf As Double
    Private PullTargAcell As Double
    Private oldcb As Boolean
    Private Peng2 As Boolean
    Private SaveFile As String
    Private CalFile As String
    Private s As String
    Private sparecnt As Integer
    Private dummy As String
    Private ver As String


    ' for FrictCal Code
    Dim diam As Double
    Dim frictoff As Double
    Dim frictofft As Double
    Dim frictquadt As Double
    Dim frictfact As Double
    Dim frictfactt As Double
    Dim FrictQuad As Double
    ''' <summary>
    ''' These Integers start at 0, so an integer division (\ or Mod) by one that has not been
    ''' assigned throws DivideByZeroException. A Double division by an unassigned Double in this
    ''' group gives Infinity or NaN instead of throwing.
    ''' </summary>
    Dim FAC As Integer
    Dim FACi As Integer
    Dim FACiFmin As Integer
    Dim FACi90 As Integer
    Dim FACi10 As Integer
    Dim Fmin As Double
    Dim rpmin As Double
    Dim rpm90 As Double
    Dim rpm10 As Double
    Dim fer90 As Double
    Dim fer10 As Double
    Dim frpmax As Double
    Dim TrqAvgT As Double
    Dim Speed1AvgT As Double

    Dim CCz As Integer

    Dim comBR As Integer
    Dim FACon As Boolean
    Dim lastcal As String
    Dim dynotype As String


    Dim inert As Double             ' Inertia of dyno rotating parts
    Dim inerteng As Double          ' Inertia of engine.  Entered and stored in computer
    Dim IETemp As Double            ' Inrtia for engine and compeer add
    Dim dynoMaxTrq As Double


    ' ************* Used to run COM port *******************************
    Private compt As Integer
    Private cpstr As String
    Private comstr As String
    Private i As Integer
    Private j As Integer
    Private k As Integer
    Private rt As Integer
    ''' <summary>
    ''' Shared means every DynoMonitor instance uses one copy, reachable as DynoMonitor.sendcmd
    ''' without an instance, so a write from any instance is seen by all.
    ''' </summary>
    Public Shared sendcmd As String
    Private temp As Integer
    Private find As Integer
    ''' <summary>
    ''' Single keeps about 7 significant digits, against 15 to 16 for Double. In expressions that
    ''' mix it with the Double fields here, it is widened to Double, so 0.1 stored as Single reads
    ''' back as about 0.100000001490116.
    ''' </summary>
    Private tss As Single
    Private DCn As Integer
    Private drvfile As String
    Private dt As Single
    Private tcmax As Single

    Private SAEtemp As Double
    Private SAEpress As Double
    Private SAErh As Double
    ''' <summary>
    ''' Unlike its Private neighbours, this field is Public, so any code holding a reference to the
    ''' form can read or overwrite it with no validation.
    ''' </summary>
    Public SAEcf As Double
    Private SAEauto As Boolean
    Private SAEcomp As Boolean
    Private serports As String
    Private saveint As Integer
    Private savecnt As Integer
    Private tagline As String
    Private tempstr As String
    Private tempstr2 As String
    Private jfile As String     ' String for dyno initialation parameters

    Private speedraw As Double
    Private speedrawo As Double
    Private speedrawd As Double
    Private speedrawod As Double
    Private Speed1o As Double
    Private speed1od As Double
    Private speed1av As Double
    Private speed1avD As Double
    Private speedaf As Double
    Private speed1d As Double

    ''' <summary>
    ''' In VB.NET one As clause applies to every name in the list, so all three of these fields are
    ''' Single. The same holds for the grouped declarations below.
    ''' </summary>
    Private torqued, TorqueRaw, TorqueRawd As Single
    Private torqueo, torqueod As Single
    Private torqueAF As Single
    Private acell As Single
    Private torqueav, torqueavd As Single

    Private mode As String
    Private setpt As Double
    Private throttleo As Single

    ' Variables used to calculate power
    Private power, powmax As Double
    Private powmaxu As Boolean


    ' Alarm processing varibales

    Private alarm As Integer
    Private altxt As String
    ''' <summary>
    ''' Both are Double and start at 0.0, so a difference between them is 0 until one of them is
    ''' assigned.
    ''' </summary>
    Private time, timeo As Double
    Private tlastload As Single
    Private tctr As Integer
    Private timeav As Double

    Private tstart As Double
    Private tgrafX, tgxo As Single
    Private tgrafY, tgyo As Single
    Private datafile As String
    Private savedat As Boolean

    Private HAspeed1 As Double
    Private HASpeed2 As Double

    Private HATorqueRaw As Double
    Private HATorque As Double
    Private HApower As Double
    Private HAdynoload As Double
    Private HAthrottle As Double
    Private HAA1 As Double
    Private HAA2 As Double
    Private HAA3 As Double
    Private HAA4 As Double
    Private HABSFC As Double
    Private RPMDynoMax As Single
    Private MaxON As Boolean
    Private MaxAV As Boolean
    Private maxfirst As Boolean

    Private ppr1 As Integer
    Private ppr2 As Integer
    Private TorqDynoMax As Single
    ''' <summary>
    ''' All three are Integer and start at 0. Code that uses them as indexes refers to position 0
    ''' until they are set.
    ''' </summary>
    Private g1CH, g2CH, g3CH As Integer
    Private d1CH, d2CH, d3CH, d4CH As Integer

    Private G1ReTik, G2Retik, G3Retik As Boolean

    Private pullmode As Integer
    Private loadmode As Integer
    Private pulltime As Single
    Private rpm1 As Single
    Private rpm2 As Single
    Private load1 As Single
    Private load2 As Single
    Private Pload As Single
    Private acel As Single
    Private PullDur As Single
    Private PullKp As Single
    Private rpmload As Single
    Private manload As Single
    Private chan As Integer

    Private dispCH As Integer
    Private run As Integer
    Private dataindex As Integer
    Private VehID As String
    Private DataPath As String
    Private runfile As String
    Private rundatafile As String
    Private timepull As Single
    Public timelaps As Single
    Private pullmaxrpm As Single
    Private runsave As Boolean

    ''' <summary>
    ''' These three Booleans start False, as do the other Boolean flags in this class, so each flag
    ''' stays off until some member sets it.
    ''' </summary>
    Private newtix1, newtix2, newtix3 As Boolean
    Public Xgraf As Integer
    Public Y1Graf As Integer
    Public Y2graf As Integer
    Public Y3graf As Integer
    Private dgr As Single
    Private logo As Integer
    Private deltaT As Single
    Private g1al As Boolean
    Private g2al As Boolean
    Private g3al As Boolean
    Private g1ol As Boolean
    Private g2ol As Boolean
    Private g3ol As Boolean

    Public points As Integer
    Private ix As Single
    Private serenab As Boolean

    Private calupdate As Boolean
    ''' <summary>
    ''' Like sendcmd, this is Shared, so its value is common to every instance of the form rather
    ''' than kept per instance.
    ''' </summary>
    Public Shared nch As Integer
    Private distnc As Single
    Public dic As Integer
    Public calch As Integer
    Private calenab As Boolean
    Private admin As Boolean

    Public AnaGrTop As Boolean
    Public lang As Integer


    Private autograf As Boolean
    Private autoload As Boolean
    Private autosave As Boolean
    Private instagraf As Boolean
    Private autotare As Boolean

    ''' <summary>
    ''' A Color field defaults to Color.Empty, not to black. Until it is assigned, IsEmpty returns
    ''' True for both of these fields.
    ''' </summary>
    Public butcol1 As Color
    Public butcol0 As Color

    ''' <summary>
    ''' Public fields rather than properties give outside code direct write access, with no change
    ''' notification or range check.
    ''' </summary>
    Public Cskin As Integer
    Public cgage As Integer
    Private OCGage As Integer


    Private tareclick As Double
    Private taretime As Double
    Private AFRPM As Double
    Private x1 As Double
    Private x2 As Double
    Private x3 As Double
    Private y1 As Double
    Private y2 As Double
    Private y3 As Double
    Private AFAV1, afav2, afav3 As Integer

    Private scrnref As Single
    Private scrnlast As Single
    Private refreshDue As Boolean
    Private brek2p As Boolean
    Private brekstop As Boolean
    Private brekramp As Boolean
    Private brekon As Boolean
    Private remote As Boolean
    Private loadon As Boolean
    Private remoff As Boolean
    Private brekload As Single
    Private RemV As Double
    Private lastrem As Double
    Private remch As Integer
    Private prevmode As String
    Private LastLMode As Integer
    Private lastload As Integer
    Private testc As Integer

    Public GraFilt As Integer

    Public grafgrid As Boolean
    Public grafsumtop As Boolean
    Public bigsum As Boolean
    Public G2Last As Boolean
    Public GAxSame As Boolean
    Public GManX As Boolean
    Public GManY As Boolean
    Public GMan2Y As Boolean
    Public GraFirst As Boolean
    Private ComOK As Boolean
    Public GRx1 As Single
    Public GRx2 As Single
    Public GRy2 As Single
    Public GR2Y2 As Single
    ''' <summary>
    ''' Each line declares two Public Single fields that share the As clause, so both names on a
    ''' line have the same type and access.
    ''' </summary>
    Public g1ratioW, g1ratioH As Single
    Public XSG3, YSG3 As Single
    Public xsg1, ysg1 As Single
    Public GrAnaTarg As Single
    Public GLineW As Integer
    Public GBaCol As Integer

    Private instaClick As Single
    Private play As Boolean

    Public OBDon As Boolean
    Private OBDportnum As Integer
    Private OBDbr As Integer
    Private OBDnch As Integer
    Private OBDinit As String
    Private OBDtime As Single
    Private OBDLast As Single

    Private roadload As Single
    Public GrafTop As Integer
    Public GrafLeft As Integer
    Public GrafWidth As Integer
    Public GrafHeight As Integer
    Private INSTTop As Integer
    Private INSTLeft As Integer
    Private INSTWidth As Integer
    Private INSTHeight As Integer
    Private FTop As Integer
    Private FLeft As Integer
    Private FWidth As Integer
    Private FHeight As Integer
    Private RolBrek As Boolean
    Private RolBrekTime As Integer
    Public AutoCloseGraf As Boolean

    ''' <summary>
    ''' This is the last declared field. As a Single it starts at 0, like the other unassigned
    ''' numeric fields.
    ''' </summary>
    Private LowSpeedPostPull As Single

End Class
