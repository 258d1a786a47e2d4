Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  Une classe de ressource fortement typée destinée, entre autres, à la consultation des chaînes localisées.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class MessageDivers
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Retourne l'instance ResourceManager mise en cache utilisée par cette classe.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("RKnot_Builder.MessageDivers", GetType(MessageDivers).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Remplace la propriété CurrentUICulture du thread actuel pour toutes
        '''  les recherches de ressources à l'aide de cette classe de ressource fortement typée.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Erreur0() As String
            Get
                Return ResourceManager.GetString("Erreur0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Erreur1() As String
            Get
                Return ResourceManager.GetString("Erreur1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Erreur2() As String
            Get
                Return ResourceManager.GetString("Erreur2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Erreur3() As String
            Get
                Return ResourceManager.GetString("Erreur3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Erreur4() As String
            Get
                Return ResourceManager.GetString("Erreur4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message1() As String
            Get
                Return ResourceManager.GetString("Message1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message10() As String
            Get
                Return ResourceManager.GetString("Message10", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message11() As String
            Get
                Return ResourceManager.GetString("Message11", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message12() As String
            Get
                Return ResourceManager.GetString("Message12", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message13() As String
            Get
                Return ResourceManager.GetString("Message13", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message14() As String
            Get
                Return ResourceManager.GetString("Message14", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message15() As String
            Get
                Return ResourceManager.GetString("Message15", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message16() As String
            Get
                Return ResourceManager.GetString("Message16", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message17() As String
            Get
                Return ResourceManager.GetString("Message17", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message18() As String
            Get
                Return ResourceManager.GetString("Message18", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message19() As String
            Get
                Return ResourceManager.GetString("Message19", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message2() As String
            Get
                Return ResourceManager.GetString("Message2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message20() As String
            Get
                Return ResourceManager.GetString("Message20", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message21() As String
            Get
                Return ResourceManager.GetString("Message21", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message22() As String
            Get
                Return ResourceManager.GetString("Message22", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message24() As String
            Get
                Return ResourceManager.GetString("Message24", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message25() As String
            Get
                Return ResourceManager.GetString("Message25", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message26() As String
            Get
                Return ResourceManager.GetString("Message26", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message27() As String
            Get
                Return ResourceManager.GetString("Message27", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message28() As String
            Get
                Return ResourceManager.GetString("Message28", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message29() As String
            Get
                Return ResourceManager.GetString("Message29", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message3() As String
            Get
                Return ResourceManager.GetString("Message3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message30() As String
            Get
                Return ResourceManager.GetString("Message30", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message31() As String
            Get
                Return ResourceManager.GetString("Message31", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message32() As String
            Get
                Return ResourceManager.GetString("Message32", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message33() As String
            Get
                Return ResourceManager.GetString("Message33", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message34() As String
            Get
                Return ResourceManager.GetString("Message34", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message35() As String
            Get
                Return ResourceManager.GetString("Message35", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message36() As String
            Get
                Return ResourceManager.GetString("Message36", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message37() As String
            Get
                Return ResourceManager.GetString("Message37", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message38() As String
            Get
                Return ResourceManager.GetString("Message38", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message39() As String
            Get
                Return ResourceManager.GetString("Message39", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message4() As String
            Get
                Return ResourceManager.GetString("Message4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message40() As String
            Get
                Return ResourceManager.GetString("Message40", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message41() As String
            Get
                Return ResourceManager.GetString("Message41", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message42() As String
            Get
                Return ResourceManager.GetString("Message42", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message43() As String
            Get
                Return ResourceManager.GetString("Message43", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message44() As String
            Get
                Return ResourceManager.GetString("Message44", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message45() As String
            Get
                Return ResourceManager.GetString("Message45", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message46() As String
            Get
                Return ResourceManager.GetString("Message46", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message47() As String
            Get
                Return ResourceManager.GetString("Message47", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message48() As String
            Get
                Return ResourceManager.GetString("Message48", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message49() As String
            Get
                Return ResourceManager.GetString("Message49", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message5() As String
            Get
                Return ResourceManager.GetString("Message5", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message50() As String
            Get
                Return ResourceManager.GetString("Message50", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message51() As String
            Get
                Return ResourceManager.GetString("Message51", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message52() As String
            Get
                Return ResourceManager.GetString("Message52", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message53() As String
            Get
                Return ResourceManager.GetString("Message53", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message54() As String
            Get
                Return ResourceManager.GetString("Message54", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message55() As String
            Get
                Return ResourceManager.GetString("Message55", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message56() As String
            Get
                Return ResourceManager.GetString("Message56", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message57() As String
            Get
                Return ResourceManager.GetString("Message57", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message6() As String
            Get
                Return ResourceManager.GetString("Message6", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message7() As String
            Get
                Return ResourceManager.GetString("Message7", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message8() As String
            Get
                Return ResourceManager.GetString("Message8", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property Message9() As String
            Get
                Return ResourceManager.GetString("Message9", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property NomTabPage2() As String
            Get
                Return ResourceManager.GetString("NomTabPage2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage0() As String
            Get
                Return ResourceManager.GetString("ToolTipImage0", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage1() As String
            Get
                Return ResourceManager.GetString("ToolTipImage1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage10() As String
            Get
                Return ResourceManager.GetString("ToolTipImage10", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage11() As String
            Get
                Return ResourceManager.GetString("ToolTipImage11", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage12() As String
            Get
                Return ResourceManager.GetString("ToolTipImage12", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage13() As String
            Get
                Return ResourceManager.GetString("ToolTipImage13", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage14() As String
            Get
                Return ResourceManager.GetString("ToolTipImage14", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage15() As String
            Get
                Return ResourceManager.GetString("ToolTipImage15", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage16() As String
            Get
                Return ResourceManager.GetString("ToolTipImage16", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage17() As String
            Get
                Return ResourceManager.GetString("ToolTipImage17", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage18() As String
            Get
                Return ResourceManager.GetString("ToolTipImage18", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage19() As String
            Get
                Return ResourceManager.GetString("ToolTipImage19", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage2() As String
            Get
                Return ResourceManager.GetString("ToolTipImage2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage3() As String
            Get
                Return ResourceManager.GetString("ToolTipImage3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage4() As String
            Get
                Return ResourceManager.GetString("ToolTipImage4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage5() As String
            Get
                Return ResourceManager.GetString("ToolTipImage5", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage6() As String
            Get
                Return ResourceManager.GetString("ToolTipImage6", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage7() As String
            Get
                Return ResourceManager.GetString("ToolTipImage7", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage8() As String
            Get
                Return ResourceManager.GetString("ToolTipImage8", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipImage9() As String
            Get
                Return ResourceManager.GetString("ToolTipImage9", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTipTitle() As String
            Get
                Return ResourceManager.GetString("ToolTipTitle", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTiptxtCodeHP12() As String
            Get
                Return ResourceManager.GetString("ToolTiptxtCodeHP12", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTiptxtCodeHP13() As String
            Get
                Return ResourceManager.GetString("ToolTiptxtCodeHP13", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Recherche une chaîne localisée.
        '''</summary>
        Friend Shared ReadOnly Property ToolTiptxtCodeHP14() As String
            Get
                Return ResourceManager.GetString("ToolTiptxtCodeHP14", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
