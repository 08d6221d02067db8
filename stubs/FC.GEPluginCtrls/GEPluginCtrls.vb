' Stands in for the Google Earth plug-in controls (FC.GEPluginCtrls): no globe is drawn; the browser
' control lists the enabled layers, the view and the names of the loaded KML features instead.
Imports System.Xml

Namespace FC.GEPluginCtrls
    Public Enum AltitudeMode
        RelativeToGround = 1
    End Enum

    Public Class GEEventArgs
        Inherits EventArgs
        Friend Sub New(apiObject As Object)
            Me.ApiObject = apiObject
        End Sub
        Public ReadOnly Property ApiObject As Object
    End Class

    ' The plug-in handed out as GEEventArgs.ApiObject; callers use it late-bound.
    Public Class GEPlugin
        Public ReadOnly VISIBILITY_AUTO As String = "auto"
        Public ReadOnly LAYER_TERRAIN As String = "terrain"
        Public ReadOnly LAYER_ROADS As String = "roads"
        Friend ReadOnly Features As New List(Of Object)
        Friend ReadOnly Layers As New List(Of String)
        Friend View As LookAt, Navigation As String = "hide"
        Friend ReadOnly Browser As GEWebBrowser

        Friend Sub New(browser As GEWebBrowser)
            Me.Browser = browser
        End Sub

        Public Function getNavigationControl() As NavigationControl
            Return New NavigationControl(Me)
        End Function

        Public Function getLayerRoot() As LayerRoot
            Return New LayerRoot(Me)
        End Function

        Public Function getGlobe() As Globe
            Return New Globe()
        End Function
    End Class

    Public Class NavigationControl
        Private ReadOnly ge As GEPlugin
        Friend Sub New(ge As GEPlugin)
            Me.ge = ge
        End Sub
        Public Sub setVisibility(visibility As String)
            ge.Navigation = visibility
            ge.Browser.ShowFeatures()
        End Sub
    End Class

    Public Class LayerRoot
        Private ReadOnly ge As GEPlugin
        Friend Sub New(ge As GEPlugin)
            Me.ge = ge
        End Sub
        Public Sub enableLayerById(id As String, visibility As Boolean)
            ge.Layers.Remove(id)
            If visibility Then ge.Layers.Add(id)
            ge.Browser.ShowFeatures()
        End Sub
    End Class

    ' No terrain data here: the ground is at sea level everywhere.
    Public Class Globe
        Public Function getGroundAltitude(lat As Double, lon As Double) As Double
            Return 0
        End Function
    End Class

    Public Class LookAt
        Friend Id As String, Latitude As Double, Longitude As Double, Range As Double
    End Class

    Public Class GEWebBrowser
        Inherits Control
        Private ReadOnly list As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
        Private plugin As GEPlugin
        Friend Strip As GEStatusStrip
        Public Event PluginReady As EventHandler(Of GEEventArgs)

        Public Sub New()
            Controls.Add(list)
        End Sub

        ' A fresh plug-in each time, ready at once.
        Public Sub LoadEmbeddedPlugin()
            plugin = New GEPlugin(Me)
            ShowFeatures()
            ' PluginReady is raised before LoadEmbeddedPlugin returns, so its handlers run inside
            ' the caller's call. The real plug-in loads in the browser and reports ready later.
            RaiseEvent PluginReady(Me, New GEEventArgs(plugin))
        End Sub

        ' Throws XmlException on text that is not well-formed KML.
        Public Function ParseKml(kml As String) As Object
            Dim doc As New XmlDocument()
            doc.LoadXml(kml)
            If doc.DocumentElement.LocalName <> "kml" Then Throw New XmlException("The root element is not kml.")
            ' Returns the root XmlElement where the real plug-in gives a KML object. ShowFeatures
            ' lists names only from features that are XmlElements.
            Return doc.DocumentElement
        End Function

        Public Sub ParseKmlObject(feature As Object)
            plugin.Features.Add(feature)
            ShowFeatures()
        End Sub

        Friend Sub ShowFeatures()
            If plugin Is Nothing Then Return
            list.BeginUpdate()
            list.Items.Clear()
            list.Items.Add("Layers: " & String.Join(", ", plugin.Layers) & "; navigation: " & plugin.Navigation)
            If plugin.View IsNot Nothing Then
                list.Items.Add(String.Format(Globalization.CultureInfo.InvariantCulture, "View {0}: {1:0.0000}, {2:0.0000}, range {3:0} m", plugin.View.Id, plugin.View.Latitude, plugin.View.Longitude, plugin.View.Range))
            End If
            For Each f In plugin.Features.OfType(Of XmlElement)()
                AddNames(f, 0)
            Next
            list.EndUpdate()
            If Strip IsNot Nothing Then Strip.Items(0).Text = plugin.Features.OfType(Of XmlElement)().Count() & " KML object(s) loaded"
        End Sub

        Private Sub AddNames(e As XmlElement, depth As Integer)
            Dim name = e.ChildNodes.OfType(Of XmlElement)().FirstOrDefault(Function(c) c.LocalName = "name")
            If name IsNot Nothing Then
                list.Items.Add(New String(" "c, depth * 3) & name.InnerText.Trim())
                depth += 1
            End If
            For Each c In e.ChildNodes.OfType(Of XmlElement)()
                AddNames(c, depth)
            Next
        End Sub
    End Class

    Public Class GEStatusStrip
        Inherits StatusStrip

        Public Sub SetBrowserInstance(browser As GEWebBrowser)
            If Items.Count = 0 Then Items.Add(New ToolStripStatusLabel())
            browser.Strip = Me
            browser.ShowFeatures()
        End Sub
    End Class

    Public NotInheritable Class GEHelpers
        Public Shared Sub AddFeaturesToPlugin(ge As Object, feature As Object)
            Dim plugin = DirectCast(ge, GEPlugin)
            plugin.Features.Add(feature)
            plugin.Browser.ShowFeatures()
        End Sub

        Public Shared Sub RemoveAllFeatures(ge As Object)
            Dim plugin = DirectCast(ge, GEPlugin)
            plugin.Features.Clear()
            plugin.Browser.ShowFeatures()
        End Sub
    End Class

    Public NotInheritable Class KmlHelpers
        Public Shared Function CreateLookAt(ge As Object, latitude As Double, longitude As Double, id As String, altitude As Double,
                                            altitudeMode As AltitudeMode, heading As Double, tilt As Double, range As Double, setView As Boolean) As Object
            Dim plugin = DirectCast(ge, GEPlugin)
            ' Only id, latitude, longitude and range are kept. Altitude, altitudeMode, heading and
            ' tilt are ignored, while the real helper sets them on the LookAt it creates.
            Dim view As New LookAt With {.Id = id, .Latitude = latitude, .Longitude = longitude, .Range = range}
            If setView Then plugin.View = view : plugin.Browser.ShowFeatures()
            Return view
        End Function
    End Class
End Namespace
