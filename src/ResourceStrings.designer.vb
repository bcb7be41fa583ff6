Option Strict On
Option Explicit On

Imports System

'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend NotInheritable Class ResourceStrings

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    Friend Sub New()
        MyBase.New
    End Sub

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringLookup.Decode(-1246787958), GetType(ResourceStrings).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function

    '''<summary>
    '''  Returns the culture used for all resource lookups using this strongly typed resource class.
    '''</summary>
    Friend Shared Function GetResourceCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function

    '''<summary>
    '''  Overrides the current thread's CurrentUICulture property for all
    '''  resource lookups using this strongly typed resource class.
    '''</summary>
    Friend Shared Sub SetResourceCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub

    Friend Shared Function Text001() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247062270), resourceCulture)
    End Function

    Friend Shared Function Text002() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247062149), resourceCulture)
    End Function

    Friend Shared Function Text003() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247062139), resourceCulture)
    End Function

    Friend Shared Function Text004() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247062063), resourceCulture)
    End Function

    Friend Shared Function Text005() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247063012), resourceCulture)
    End Function

    Friend Shared Function Text006() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247062962), resourceCulture)
    End Function

    Friend Shared Function Text007() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247062858), resourceCulture)
    End Function

    Friend Shared Function Text008() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247062798), resourceCulture)
    End Function

    Friend Shared Function Text009() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247062743), resourceCulture)
    End Function

    Friend Shared Function Text010() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247062757), resourceCulture)
    End Function

    Friend Shared Function Text011() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247062711), resourceCulture)
    End Function

    Friend Shared Function Text012() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247062653), resourceCulture)
    End Function

    Friend Shared Function Text013() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247062542), resourceCulture)
    End Function

    Friend Shared Function Text014() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247062564), resourceCulture)
    End Function

    Friend Shared Function Text015() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247061491), resourceCulture)
    End Function

    Friend Shared Function Text016() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247061430), resourceCulture)
    End Function

    Friend Shared Function Text017() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247061364), resourceCulture)
    End Function

    Friend Shared Function Text018() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247061288), resourceCulture)
    End Function

    Friend Shared Function Text019() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247061149), resourceCulture)
    End Function

    Friend Shared Function Text020() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247061073), resourceCulture)
    End Function

    Friend Shared Function Text021() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060998), resourceCulture)
    End Function

    Friend Shared Function Text022() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247062013), resourceCulture)
    End Function

    Friend Shared Function Text023() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247061906), resourceCulture)
    End Function

    Friend Shared Function Text024() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247061923), resourceCulture)
    End Function

    Friend Shared Function Text025() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247061857), resourceCulture)
    End Function

    Friend Shared Function Text026() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247061725), resourceCulture)
    End Function

    Friend Shared Function Text027() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247061664), resourceCulture)
    End Function

    Friend Shared Function Text028() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247061665), resourceCulture)
    End Function

    Friend Shared Function Text029() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247061607), resourceCulture)
    End Function

    Friend Shared Function Text030() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247061541), resourceCulture)
    End Function

    Friend Shared Function Text031() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060460), resourceCulture)
    End Function

    Friend Shared Function Text032() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060408), resourceCulture)
    End Function

    Friend Shared Function Text033() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060294), resourceCulture)
    End Function

    Friend Shared Function Text034() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060245), resourceCulture)
    End Function

    Friend Shared Function Text035() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246787871), resourceCulture)
    End Function

    Friend Shared Function Text036() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246787879), resourceCulture)
    End Function

    Friend Shared Function Text037() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060189), resourceCulture)
    End Function

    Friend Shared Function Text038() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060194), resourceCulture)
    End Function

    Friend Shared Function Text039() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060157), resourceCulture)
    End Function

    Friend Shared Function Text040() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060056), resourceCulture)
    End Function

    Friend Shared Function Text041() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060075), resourceCulture)
    End Function

    Friend Shared Function Text042() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247059971), resourceCulture)
    End Function

    Friend Shared Function Text043() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060949), resourceCulture)
    End Function

    Friend Shared Function Text044() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060965), resourceCulture)
    End Function

    Friend Shared Function Text045() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060928), resourceCulture)
    End Function

    Friend Shared Function Text046() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060819), resourceCulture)
    End Function

    Friend Shared Function Text047() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060838), resourceCulture)
    End Function

    Friend Shared Function Text048() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060781), resourceCulture)
    End Function

    Friend Shared Function Text049() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060684), resourceCulture)
    End Function

    Friend Shared Function Text050() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060637), resourceCulture)
    End Function

    Friend Shared Function Text051() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060650), resourceCulture)
    End Function

    Friend Shared Function Text052() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060594), resourceCulture)
    End Function

    Friend Shared Function Text053() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247060492), resourceCulture)
    End Function

    Friend Shared Function Text054() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067598), resourceCulture)
    End Function

    Friend Shared Function Text055() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067544), resourceCulture)
    End Function

    Friend Shared Function Text056() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067567), resourceCulture)
    End Function

    Friend Shared Function Text057() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067463), resourceCulture)
    End Function

    Friend Shared Function Text058() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067418), resourceCulture)
    End Function

    Friend Shared Function Text059() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067432), resourceCulture)
    End Function

    Friend Shared Function Text060() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067386), resourceCulture)
    End Function

    Friend Shared Function Text061() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067271), resourceCulture)
    End Function

    Friend Shared Function Text062() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067217), resourceCulture)
    End Function

    Friend Shared Function Text063() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067237), resourceCulture)
    End Function

    Friend Shared Function Text064() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067185), resourceCulture)
    End Function

    Friend Shared Function Text065() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068156), resourceCulture)
    End Function

    Friend Shared Function Text066() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068051), resourceCulture)
    End Function

    Friend Shared Function Text067() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068072), resourceCulture)
    End Function

    Friend Shared Function Text068() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068024), resourceCulture)
    End Function

    Friend Shared Function Text069() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067912), resourceCulture)
    End Function

    Friend Shared Function Text070() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067856), resourceCulture)
    End Function

    Friend Shared Function Text071() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067801), resourceCulture)
    End Function

    Friend Shared Function Text072() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067831), resourceCulture)
    End Function

    Friend Shared Function Text073() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067719), resourceCulture)
    End Function

    Friend Shared Function Text074() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067666), resourceCulture)
    End Function

    Friend Shared Function Text075() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067686), resourceCulture)
    End Function

    Friend Shared Function Text076() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066614), resourceCulture)
    End Function

    Friend Shared Function Text077() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066498), resourceCulture)
    End Function

    Friend Shared Function Text078() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066453), resourceCulture)
    End Function

    Friend Shared Function Text079() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066398), resourceCulture)
    End Function

    Friend Shared Function Text080() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066406), resourceCulture)
    End Function

    Friend Shared Function Text081() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066359), resourceCulture)
    End Function

    Friend Shared Function Text082() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066304), resourceCulture)
    End Function

    Friend Shared Function Text083() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066177), resourceCulture)
    End Function

    Friend Shared Function Text084() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066119), resourceCulture)
    End Function

    Friend Shared Function Text085() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067077), resourceCulture)
    End Function

    Friend Shared Function Text086() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247067019), resourceCulture)
    End Function

    Friend Shared Function Text087() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066958), resourceCulture)
    End Function

    Friend Shared Function Text088() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066911), resourceCulture)
    End Function

    Friend Shared Function Text089() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066917), resourceCulture)
    End Function

    Friend Shared Function Text090() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066863), resourceCulture)
    End Function

    Friend Shared Function Text091() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066810), resourceCulture)
    End Function

    Friend Shared Function Text092() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066695), resourceCulture)
    End Function

    Friend Shared Function Text093() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066633), resourceCulture)
    End Function

    Friend Shared Function Text094() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065551), resourceCulture)
    End Function

    Friend Shared Function Text095() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065482), resourceCulture)
    End Function

    Friend Shared Function Text096() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065437), resourceCulture)
    End Function

    Friend Shared Function Text097() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065455), resourceCulture)
    End Function

    Friend Shared Function Text098() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065347), resourceCulture)
    End Function

    Friend Shared Function Text099() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065300), resourceCulture)
    End Function

    Friend Shared Function Text100() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065247), resourceCulture)
    End Function

    Friend Shared Function Text101() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065175), resourceCulture)
    End Function

    Friend Shared Function Text102() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065101), resourceCulture)
    End Function

    Friend Shared Function Text103() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066060), resourceCulture)
    End Function

    Friend Shared Function Text104() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066016), resourceCulture)
    End Function

    Friend Shared Function Text105() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247066034), resourceCulture)
    End Function

    Friend Shared Function Text106() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065928), resourceCulture)
    End Function

    Friend Shared Function Text107() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065879), resourceCulture)
    End Function

    Friend Shared Function Text108() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065902), resourceCulture)
    End Function

    Friend Shared Function Text109() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065793), resourceCulture)
    End Function

    Friend Shared Function Text110() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065746), resourceCulture)
    End Function

    Friend Shared Function Text111() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065761), resourceCulture)
    End Function

    Friend Shared Function Text112() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065715), resourceCulture)
    End Function

    Friend Shared Function Text113() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065654), resourceCulture)
    End Function

    Friend Shared Function Text114() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064565), resourceCulture)
    End Function

    Friend Shared Function Text115() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064456), resourceCulture)
    End Function

    Friend Shared Function Text116() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064397), resourceCulture)
    End Function

    Friend Shared Function Text117() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064345), resourceCulture)
    End Function

    Friend Shared Function Text118() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064359), resourceCulture)
    End Function

    Friend Shared Function Text119() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064290), resourceCulture)
    End Function

    Friend Shared Function Text120() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064248), resourceCulture)
    End Function

    Friend Shared Function Text121() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064130), resourceCulture)
    End Function

    Friend Shared Function Text122() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064066), resourceCulture)
    End Function

    Friend Shared Function Text123() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247065030), resourceCulture)
    End Function

    Friend Shared Function Text124() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064974), resourceCulture)
    End Function

    Friend Shared Function Text125() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064993), resourceCulture)
    End Function

    Friend Shared Function Text126() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064952), resourceCulture)
    End Function

    Friend Shared Function Text127() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064838), resourceCulture)
    End Function

    Friend Shared Function Text128() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064788), resourceCulture)
    End Function

    Friend Shared Function Text129() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064716), resourceCulture)
    End Function

    Friend Shared Function Text130() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064641), resourceCulture)
    End Function

    Friend Shared Function Text131() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247064634), resourceCulture)
    End Function

    Friend Shared Function Text132() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071691), resourceCulture)
    End Function

    Friend Shared Function Text133() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071640), resourceCulture)
    End Function

    Friend Shared Function Text134() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071650), resourceCulture)
    End Function

    Friend Shared Function Text135() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071604), resourceCulture)
    End Function

    Friend Shared Function Text136() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071499), resourceCulture)
    End Function

    Friend Shared Function Text137() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071456), resourceCulture)
    End Function

    Friend Shared Function Text138() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071470), resourceCulture)
    End Function

    Friend Shared Function Text139() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071421), resourceCulture)
    End Function

    Friend Shared Function Text140() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246784034), resourceCulture)
    End Function

    Friend Shared Function Text141() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246782959), resourceCulture)
    End Function

    Friend Shared Function Text142() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246782902), resourceCulture)
    End Function

    Friend Shared Function Text143() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246782795), resourceCulture)
    End Function

    Friend Shared Function Text144() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246782737), resourceCulture)
    End Function

    Friend Shared Function Text145() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071306), resourceCulture)
    End Function

    Friend Shared Function Text146() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071335), resourceCulture)
    End Function

    Friend Shared Function Text147() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071288), resourceCulture)
    End Function

    Friend Shared Function Text148() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072249), resourceCulture)
    End Function

    Friend Shared Function Text149() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072190), resourceCulture)
    End Function

    Friend Shared Function Text150() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072069), resourceCulture)
    End Function

    Friend Shared Function Text151() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072006), resourceCulture)
    End Function

    Friend Shared Function Text152() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071960), resourceCulture)
    End Function

    Friend Shared Function Text153() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071970), resourceCulture)
    End Function

    Friend Shared Function Text154() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071922), resourceCulture)
    End Function

    Friend Shared Function Text155() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071871), resourceCulture)
    End Function

    Friend Shared Function Text156() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071752), resourceCulture)
    End Function

    Friend Shared Function Text157() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070675), resourceCulture)
    End Function

    Friend Shared Function Text158() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070691), resourceCulture)
    End Function

    Friend Shared Function Text159() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070640), resourceCulture)
    End Function

    Friend Shared Function Text160() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070588), resourceCulture)
    End Function

    Friend Shared Function Text161() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070468), resourceCulture)
    End Function

    Friend Shared Function Text162() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070416), resourceCulture)
    End Function

    Friend Shared Function Text163() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070363), resourceCulture)
    End Function

    Friend Shared Function Text164() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070370), resourceCulture)
    End Function

    Friend Shared Function Text165() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070317), resourceCulture)
    End Function

    Friend Shared Function Text166() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070266), resourceCulture)
    End Function

    Friend Shared Function Text167() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071184), resourceCulture)
    End Function

    Friend Shared Function Text168() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071134), resourceCulture)
    End Function

    Friend Shared Function Text169() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071148), resourceCulture)
    End Function

    Friend Shared Function Text170() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247071089), resourceCulture)
    End Function

    Friend Shared Function Text171() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070977), resourceCulture)
    End Function

    Friend Shared Function Text172() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070926), resourceCulture)
    End Function

    Friend Shared Function Text173() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070946), resourceCulture)
    End Function

    Friend Shared Function Text174() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070903), resourceCulture)
    End Function

    Friend Shared Function Text175() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070791), resourceCulture)
    End Function

    Friend Shared Function Text176() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070738), resourceCulture)
    End Function

    Friend Shared Function Text177() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070759), resourceCulture)
    End Function

    Friend Shared Function Text178() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069683), resourceCulture)
    End Function

    Friend Shared Function Text179() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069624), resourceCulture)
    End Function

    Friend Shared Function Text180() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069561), resourceCulture)
    End Function

    Friend Shared Function Text181() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069444), resourceCulture)
    End Function

    Friend Shared Function Text182() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069377), resourceCulture)
    End Function

    Friend Shared Function Text183() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069330), resourceCulture)
    End Function

    Friend Shared Function Text184() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069278), resourceCulture)
    End Function

    Friend Shared Function Text185() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069210), resourceCulture)
    End Function

    Friend Shared Function Text186() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070174), resourceCulture)
    End Function

    Friend Shared Function Text187() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070177), resourceCulture)
    End Function

    Friend Shared Function Text188() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070121), resourceCulture)
    End Function

    Friend Shared Function Text189() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247070058), resourceCulture)
    End Function

    Friend Shared Function Text190() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069993), resourceCulture)
    End Function

    Friend Shared Function Text191() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069940), resourceCulture)
    End Function

    Friend Shared Function Text192() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069878), resourceCulture)
    End Function

    Friend Shared Function Text193() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069821), resourceCulture)
    End Function

    Friend Shared Function Text194() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069713), resourceCulture)
    End Function

    Friend Shared Function Text195() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069730), resourceCulture)
    End Function

    Friend Shared Function Text196() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068654), resourceCulture)
    End Function

    Friend Shared Function Text197() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068608), resourceCulture)
    End Function

    Friend Shared Function Text198() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068530), resourceCulture)
    End Function

    Friend Shared Function Text199() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068468), resourceCulture)
    End Function

    Friend Shared Function Text200() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068353), resourceCulture)
    End Function

    Friend Shared Function Text201() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068305), resourceCulture)
    End Function

    Friend Shared Function Text202() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068256), resourceCulture)
    End Function

    Friend Shared Function Text203() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068272), resourceCulture)
    End Function

    Friend Shared Function Text204() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068224), resourceCulture)
    End Function

    Friend Shared Function Text205() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069138), resourceCulture)
    End Function

    Friend Shared Function Text206() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069088), resourceCulture)
    End Function

    Friend Shared Function Text207() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247069091), resourceCulture)
    End Function

    Friend Shared Function Text208() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068959), resourceCulture)
    End Function

    Friend Shared Function Text209() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068969), resourceCulture)
    End Function

    Friend Shared Function Text210() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068919), resourceCulture)
    End Function

    Friend Shared Function Text211() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068857), resourceCulture)
    End Function

    Friend Shared Function Text212() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068744), resourceCulture)
    End Function

    Friend Shared Function Text213() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247068679), resourceCulture)
    End Function

    Friend Shared Function Text214() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247075829), resourceCulture)
    End Function

    Friend Shared Function Text215() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247075745), resourceCulture)
    End Function

    Friend Shared Function Text216() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247075602), resourceCulture)
    End Function

    Friend Shared Function Text217() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247075583), resourceCulture)
    End Function

    Friend Shared Function Text218() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247075493), resourceCulture)
    End Function

    Friend Shared Function Text219() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247075352), resourceCulture)
    End Function

    Friend Shared Function Text220() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247075362), resourceCulture)
    End Function

    Friend Shared Function Text221() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076326), resourceCulture)
    End Function

    Friend Shared Function Text222() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076227), resourceCulture)
    End Function

    Friend Shared Function Text223() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076174), resourceCulture)
    End Function

    Friend Shared Function Text224() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076196), resourceCulture)
    End Function

    Friend Shared Function Text225() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076133), resourceCulture)
    End Function

    Friend Shared Function Text226() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076078), resourceCulture)
    End Function

    Friend Shared Function Text227() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076032), resourceCulture)
    End Function

    Friend Shared Function Text228() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247075912), resourceCulture)
    End Function

    Friend Shared Function Text229() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247075847), resourceCulture)
    End Function

    Friend Shared Function Text230() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074766), resourceCulture)
    End Function

    Friend Shared Function Text231() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074705), resourceCulture)
    End Function

    Friend Shared Function Text232() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074653), resourceCulture)
    End Function

    Friend Shared Function Text233() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074663), resourceCulture)
    End Function

    Friend Shared Function Text234() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074612), resourceCulture)
    End Function

    Friend Shared Function Text235() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074504), resourceCulture)
    End Function

    Friend Shared Function Text236() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074447), resourceCulture)
    End Function

    Friend Shared Function Text237() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074399), resourceCulture)
    End Function

    Friend Shared Function Text238() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074405), resourceCulture)
    End Function

    Friend Shared Function Text239() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074348), resourceCulture)
    End Function

    Friend Shared Function Text240() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247075317), resourceCulture)
    End Function

    Friend Shared Function Text241() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247075255), resourceCulture)
    End Function

    Friend Shared Function Text242() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247075196), resourceCulture)
    End Function

    Friend Shared Function Text243() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247075073), resourceCulture)
    End Function

    Friend Shared Function Text244() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247075027), resourceCulture)
    End Function

    Friend Shared Function Text245() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074966), resourceCulture)
    End Function

    Friend Shared Function Text246() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074984), resourceCulture)
    End Function

    Friend Shared Function Text247() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074843), resourceCulture)
    End Function

    Friend Shared Function Text248() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074852), resourceCulture)
    End Function

    Friend Shared Function Text249() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073682), resourceCulture)
    End Function

    Friend Shared Function Text250() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073662), resourceCulture)
    End Function

    Friend Shared Function Text251() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073589), resourceCulture)
    End Function

    Friend Shared Function Text252() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073535), resourceCulture)
    End Function

    Friend Shared Function Text253() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073471), resourceCulture)
    End Function

    Friend Shared Function Text254() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073395), resourceCulture)
    End Function

    Friend Shared Function Text255() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073322), resourceCulture)
    End Function

    Friend Shared Function Text256() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074292), resourceCulture)
    End Function

    Friend Shared Function Text257() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074234), resourceCulture)
    End Function

    Friend Shared Function Text258() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074176), resourceCulture)
    End Function

    Friend Shared Function Text259() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074071), resourceCulture)
    End Function

    Friend Shared Function Text260() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074016), resourceCulture)
    End Function

    Friend Shared Function Text261() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247074035), resourceCulture)
    End Function

    Friend Shared Function Text262() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073977), resourceCulture)
    End Function

    Friend Shared Function Text263() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073917), resourceCulture)
    End Function

    Friend Shared Function Text264() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073798), resourceCulture)
    End Function

    Friend Shared Function Text265() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072731), resourceCulture)
    End Function

    Friend Shared Function Text266() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072661), resourceCulture)
    End Function

    Friend Shared Function Text267() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072598), resourceCulture)
    End Function

    Friend Shared Function Text268() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072609), resourceCulture)
    End Function

    Friend Shared Function Text269() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072553), resourceCulture)
    End Function

    Friend Shared Function Text270() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072505), resourceCulture)
    End Function

    Friend Shared Function Text271() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072399), resourceCulture)
    End Function

    Friend Shared Function Text272() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072338), resourceCulture)
    End Function

    Friend Shared Function Text273() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072283), resourceCulture)
    End Function

    Friend Shared Function Text274() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073244), resourceCulture)
    End Function

    Friend Shared Function Text275() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073255), resourceCulture)
    End Function

    Friend Shared Function Text276() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073206), resourceCulture)
    End Function

    Friend Shared Function Text277() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073093), resourceCulture)
    End Function

    Friend Shared Function Text278() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073123), resourceCulture)
    End Function

    Friend Shared Function Text279() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247073074), resourceCulture)
    End Function

    Friend Shared Function Text280() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072967), resourceCulture)
    End Function

    Friend Shared Function Text281() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072905), resourceCulture)
    End Function

    Friend Shared Function Text282() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072855), resourceCulture)
    End Function

    Friend Shared Function Text283() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247072792), resourceCulture)
    End Function

    Friend Shared Function Text284() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079904), resourceCulture)
    End Function

    Friend Shared Function Text285() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079837), resourceCulture)
    End Function

    Friend Shared Function Text286() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079774), resourceCulture)
    End Function

    Friend Shared Function Text287() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079781), resourceCulture)
    End Function

    Friend Shared Function Text288() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079717), resourceCulture)
    End Function

    Friend Shared Function Text289() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079654), resourceCulture)
    End Function

    Friend Shared Function Text290() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079592), resourceCulture)
    End Function

    Friend Shared Function Text291() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079531), resourceCulture)
    End Function

    Friend Shared Function Text292() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079468), resourceCulture)
    End Function

    Friend Shared Function Text293() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247080438), resourceCulture)
    End Function

    Friend Shared Function Text294() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247080324), resourceCulture)
    End Function

    Friend Shared Function Text295() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247080269), resourceCulture)
    End Function

    Friend Shared Function Text296() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247080215), resourceCulture)
    End Function

    Friend Shared Function Text297() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247080153), resourceCulture)
    End Function

    Friend Shared Function Text298() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247080161), resourceCulture)
    End Function

    Friend Shared Function Text299() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247080103), resourceCulture)
    End Function

    Friend Shared Function Text300() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247080044), resourceCulture)
    End Function

    Friend Shared Function Text301() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246787819), resourceCulture)
    End Function

    Friend Shared Function Text302() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079995), resourceCulture)
    End Function

    Friend Shared Function Text303() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078858), resourceCulture)
    End Function

    Friend Shared Function Text304() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078848), resourceCulture)
    End Function

    Friend Shared Function Text305() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078766), resourceCulture)
    End Function

    Friend Shared Function Text306() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078659), resourceCulture)
    End Function

    Friend Shared Function Text307() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078607), resourceCulture)
    End Function

    Friend Shared Function Text308() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078560), resourceCulture)
    End Function

    Friend Shared Function Text309() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078574), resourceCulture)
    End Function

    Friend Shared Function Text310() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078522), resourceCulture)
    End Function

    Friend Shared Function Text311() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078404), resourceCulture)
    End Function

    Friend Shared Function Text312() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079381), resourceCulture)
    End Function

    Friend Shared Function Text313() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079322), resourceCulture)
    End Function

    Friend Shared Function Text314() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079332), resourceCulture)
    End Function

    Friend Shared Function Text315() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079270), resourceCulture)
    End Function

    Friend Shared Function Text316() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079169), resourceCulture)
    End Function

    Friend Shared Function Text317() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079123), resourceCulture)
    End Function

    Friend Shared Function Text318() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079138), resourceCulture)
    End Function

    Friend Shared Function Text319() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247079092), resourceCulture)
    End Function

    Friend Shared Function Text320() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078984), resourceCulture)
    End Function

    Friend Shared Function Text321() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078936), resourceCulture)
    End Function

    Friend Shared Function Text322() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078946), resourceCulture)
    End Function

    Friend Shared Function Text323() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077874), resourceCulture)
    End Function

    Friend Shared Function Text324() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077768), resourceCulture)
    End Function

    Friend Shared Function Text325() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077720), resourceCulture)
    End Function

    Friend Shared Function Text326() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077738), resourceCulture)
    End Function

    Friend Shared Function Text327() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077685), resourceCulture)
    End Function

    Friend Shared Function Text328() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077583), resourceCulture)
    End Function

    Friend Shared Function Text329() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077531), resourceCulture)
    End Function

    Friend Shared Function Text330() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077545), resourceCulture)
    End Function

    Friend Shared Function Text331() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077498), resourceCulture)
    End Function

    Friend Shared Function Text332() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077436), resourceCulture)
    End Function

    Friend Shared Function Text333() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078344), resourceCulture)
    End Function

    Friend Shared Function Text334() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078283), resourceCulture)
    End Function

    Friend Shared Function Text335() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078230), resourceCulture)
    End Function

    Friend Shared Function Text336() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078248), resourceCulture)
    End Function

    Friend Shared Function Text337() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078207), resourceCulture)
    End Function

    Friend Shared Function Text338() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078094), resourceCulture)
    End Function

    Friend Shared Function Text339() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078044), resourceCulture)
    End Function

    Friend Shared Function Text340() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078056), resourceCulture)
    End Function

    Friend Shared Function Text341() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247078001), resourceCulture)
    End Function

    Friend Shared Function Text342() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077896), resourceCulture)
    End Function

    Friend Shared Function Text343() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076817), resourceCulture)
    End Function

    Friend Shared Function Text344() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076837), resourceCulture)
    End Function

    Friend Shared Function Text345() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076790), resourceCulture)
    End Function

    Friend Shared Function Text346() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076681), resourceCulture)
    End Function

    Friend Shared Function Text347() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076631), resourceCulture)
    End Function

    Friend Shared Function Text348() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076642), resourceCulture)
    End Function

    Friend Shared Function Text349() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076594), resourceCulture)
    End Function

    Friend Shared Function Text350() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076541), resourceCulture)
    End Function

    Friend Shared Function Text351() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076438), resourceCulture)
    End Function

    Friend Shared Function Text352() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076456), resourceCulture)
    End Function

    Friend Shared Function Text353() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076406), resourceCulture)
    End Function

    Friend Shared Function Text354() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077318), resourceCulture)
    End Function

    Friend Shared Function Text355() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077270), resourceCulture)
    End Function

    Friend Shared Function Text356() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077291), resourceCulture)
    End Function

    Friend Shared Function Text357() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077185), resourceCulture)
    End Function

    Friend Shared Function Text358() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077131), resourceCulture)
    End Function

    Friend Shared Function Text359() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077088), resourceCulture)
    End Function

    Friend Shared Function Text360() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077093), resourceCulture)
    End Function

    Friend Shared Function Text361() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247077041), resourceCulture)
    End Function

    Friend Shared Function Text362() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076933), resourceCulture)
    End Function

    Friend Shared Function Text363() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076886), resourceCulture)
    End Function

    Friend Shared Function Text364() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247076902), resourceCulture)
    End Function

    Friend Shared Function Text365() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247084021), resourceCulture)
    End Function

    Friend Shared Function Text366() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247083968), resourceCulture)
    End Function

    Friend Shared Function Text367() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247083857), resourceCulture)
    End Function

    Friend Shared Function Text368() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247083808), resourceCulture)
    End Function

    Friend Shared Function Text369() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247083738), resourceCulture)
    End Function

    Friend Shared Function Text370() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247083680), resourceCulture)
    End Function

    Friend Shared Function Text371() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247083616), resourceCulture)
    End Function

    Friend Shared Function Text372() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247083631), resourceCulture)
    End Function

    Friend Shared Function Text373() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247083584), resourceCulture)
    End Function

    Friend Shared Function Text374() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247084482), resourceCulture)
    End Function

    Friend Shared Function Text375() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247084440), resourceCulture)
    End Function

    Friend Shared Function Text376() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247084458), resourceCulture)
    End Function

    Friend Shared Function Text377() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247084357), resourceCulture)
    End Function

    Friend Shared Function Text378() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247084320), resourceCulture)
    End Function

    Friend Shared Function Text379() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246787769), resourceCulture)
    End Function

    Friend Shared Function Text380() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246787671), resourceCulture)
    End Function

    Friend Shared Function Text381() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246787698), resourceCulture)
    End Function

    Friend Shared Function Text382() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246787597), resourceCulture)
    End Function

    Friend Shared Function Text383() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247112703), resourceCulture)
    End Function

    Friend Shared Function Text384() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246787626), resourceCulture)
    End Function

    Friend Shared Function Text385() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246788509), resourceCulture)
    End Function

    Friend Shared Function Text386() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246788447), resourceCulture)
    End Function

    Friend Shared Function Text387() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246788376), resourceCulture)
    End Function

    Friend Shared Function Text388() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246788294), resourceCulture)
    End Function

    Friend Shared Function Text389() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246788285), resourceCulture)
    End Function

    Friend Shared Function Text390() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246788202), resourceCulture)
    End Function

    Friend Shared Function Text391() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246787035), resourceCulture)
    End Function

    Friend Shared Function Text392() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246786956), resourceCulture)
    End Function

    Friend Shared Function Text393() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246786940), resourceCulture)
    End Function

    Friend Shared Function Text394() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246786863), resourceCulture)
    End Function

    Friend Shared Function Text395() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246786786), resourceCulture)
    End Function

    Friend Shared Function Text396() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246786648), resourceCulture)
    End Function

    Friend Shared Function Text397() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1246786569), resourceCulture)
    End Function

    Friend Shared Function Text398() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247202097), resourceCulture)
    End Function

    Friend Shared Function Text399() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247201872), resourceCulture)
    End Function

    Friend Shared Function Text400() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247201808), resourceCulture)
    End Function

    Friend Shared Function Text401() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247170906), resourceCulture)
    End Function

    Friend Shared Function Text402() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247170844), resourceCulture)
    End Function

    Friend Shared Function Text403() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247170774), resourceCulture)
    End Function

    Friend Shared Function Text404() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247170709), resourceCulture)
    End Function

    Friend Shared Function Text405() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247170647), resourceCulture)
    End Function

    Friend Shared Function Text406() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247170584), resourceCulture)
    End Function

    Friend Shared Function Text407() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247171534), resourceCulture)
    End Function

    Friend Shared Function Text408() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247171470), resourceCulture)
    End Function

    Friend Shared Function Text409() As String
        Return GetResourceManager().GetString(StringLookup.Decode(-1247171408), resourceCulture)
    End Function

End Class
