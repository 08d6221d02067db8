' Downloads METAR weather reports as XML on a background worker, then fills a list view with one
' colored line per report, and also handles the speech controls. DoWork fetches the document from
' the shared url field into Mdocument on the worker thread. RunWorkerCompleted reads Mdocument on
' the UI thread only when no error or cancellation was reported, and then clears url. Button179
' builds a radius query around the simulator aircraft position and starts the same path through
' Button173_Click. The speech handlers change the synthesizer's rate and volume or stop its
' speech.
#Region "Imports"

Imports System.Speech
Imports System.Speech.Synthesis
Imports InTheHand.Net
Imports InTheHand.Net.Sockets
Imports System.Xml
Imports System.Net
Imports System.IO
Imports BasicFrame.WindowsManagement
Imports FC.GEPluginCtrls
Imports System.Linq
Imports System.Management
Imports System.Net.Mail
Imports System.Windows.Forms
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports System.Runtime.InteropServices


#End Region

Partial Public Class Main
    Inherits System.Windows.Forms.Form

	#Region "Declarations"	
	''' <summary>
	''' These fields are written by DoWork on the worker thread and read by RunWorkerCompleted once
	''' the worker has finished, so the two never touch them at the same time.
	''' </summary>
	Dim Mstream As Stream 
	Dim Mreader As StreamReader
	Dim Mcontents As String
	 
	Dim Mdocument As XmlDocument

	#End Region
	
	#Region "TTS Control Button Press Handlers"
	
	Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        ' Stops the speech now playing and drops every queued asynchronous utterance.
        p_objSynth.SpeakAsyncCancelAll()
	End Sub
	
	Private Sub TextBox88_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox88.KeyPress
        ' Pressing Enter in this box does the same as clicking the GET button.
        If e.KeyChar = ChrW(Keys.Return) Then
            Button173_Click(sender, New System.EventArgs())
             
            ' The Tab keystroke moves focus on, and setting Handled stops the Enter character from
            ' reaching the box.
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
	End Sub

    Private Sub btnRate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRate.ValueChanged
        ' SpeechSynthesizer accepts Rate values from -10 to 10 and Volume values from 0 to 100, so
        ' both controls' ranges must stay inside these limits or the setter throws.
        p_objSynth.Rate = btnRate.Value
    End Sub

    Private Sub btnVolume_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVolume.ValueChanged
        p_objSynth.Volume = btnVolume.Value
    End Sub

    #End Region

    #Region "Download METARS Worker"
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        
        ' The exception from GetResponse on an HTTP error status is not caught here, so the worker
        ' ends and RunWorkerCompleted receives it as e.Error.
        Dim req As HttpWebRequest = DirectCast(WebRequest.Create(url), HttpWebRequest)  
        Dim res As HttpWebResponse = DirectCast(req.GetResponse(), HttpWebResponse)
        Try
        ' A success code other than 200 also counts as a failure, and the thrown exception reaches
        ' the completed handler as e.Error.
        If res.StatusCode = HttpStatusCode.OK Then
            Mstream = res.GetResponseStream()
            Mreader = New StreamReader(Mstream)
            Mcontents = Mreader.ReadToEnd()
            res.Close()

            Mdocument = New XmlDocument()
            ' Malformed XML makes LoadXml throw, which also ends the run as e.Error.
            Mdocument.LoadXml(Mcontents)
            
        Else
            Throw New Exception("Could not retrieve document from the URL, response code: " & res.StatusCode)
        End If
        Finally
            ' The reader and the response are closed whether the load succeeded or threw.
            If Mreader IsNot Nothing Then Mreader.Close()
            res.Close()
        End Try
        
        Dim i As Integer
        ' Progress is reported only after the download has finished; (100 * i) / 100 equals i, so
        ' step 37 reports 37%.
        For i = 1 To 100
            ' Report progress.
            Me.BackgroundWorker1.ReportProgress((100 * i) / 100, "Running..." & i.ToString())

            ' Test the CancellationPending property of the BackgroundWorker.
            If Me.BackgroundWorker1.CancellationPending Then
                Me.BackgroundWorker1.ReportProgress((100 * i) / 100, "Cancelling...")
                Exit For
            End If
        Next i

        ' Checked again after the loop so that a cancel which caused Exit For, or one that arrived
        ' after the last step, marks the run as cancelled.
        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Me.BackgroundWorker1.ReportProgress(100, "Cancelled.")
        End If
    End Sub

 
	 Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
         
            ' ProgressChanged is raised on the UI thread, so the controls can be updated here
            ' directly.
            Label325.Text     = e.ProgressPercentage.ToString & "% complete."
                          
            ProgressBar2.Visible = true
            ProgressBar2.Value = e.ProgressPercentage
                       
    End Sub

 
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
          
            ' Errors are tested before cancellation, and only a clean run goes on to read
            ' Mdocument.
            If Not e.Error Is Nothing Then
                MessageBox.Show(e.Error.Message)
                Label325.Text = "** DOWNLOAD ERROR **"
                PictureBox64.Visible = False
            ElseIf e.Cancelled Then
                Label325.Text = "** CANCELLED **"
                PictureBox64.Visible = False
            Else
                ' Everything completed normally.

                Try				
               
                ' Selects every METAR element under response/data; if none match, the list is
                ' simply left empty after clearing.
                Dim metars As Xml.XmlNodeList = Mdocument.SelectNodes("/response/data/METAR")
                
                lbMETARSl.Items.Clear()
                        
                Dim metar As XmlNode 
            For Each metar In metars
                    
                ' The first child's text becomes the displayed line.
                Dim lbMetar As Object = metar.ChildNodes.Item(0).InnerText
                 
                Dim cat   As String = "" 
                Dim j As Integer = 0
                
                ' Scans every child for flight_category; if there are several, the last one wins,
                ' and if there is none, cat stays empty.
                For j = 0 To metar.ChildNodes.Count - 1
                
                If metar.ChildNodes.Item(j).Name = "flight_category" Then
                
                cat = metar.ChildNodes.Item(j).InnerText 				
                
                End If
                
                Next
                
                    ' VFR is shown green, MVFR blue and IFR red. Any other category is magenta, so
                    ' "LIFR" falls to that branch. A report with no category is cyan.
                    If cat <> "" Then
                
                        If cat = "VFR" Then
                                    
                                Dim itmX As New ListViewItem
                                    itmX.Text = lbMetar
                                  
                                   itmX.ForeColor = Color.LawnGreen 
                        
                                    lbMETARSl.Items.Add(itmX)
                        ElseIf cat = "MVFR" Then
                                  
                                Dim itmX As New ListViewItem
                                    itmX.Text = lbMetar
                                  
                                    itmX.ForeColor = Color.DeepSkyBlue
                        
                                    lbMETARSl.Items.Add(itmX)
                                 
                        ElseIf cat = "IFR" Then

                            Dim itmX As New ListViewItem
                                    itmX.Text = lbMetar

                            itmX.ForeColor = Color.Red

                            lbMETARSl.Items.Add(itmX)
                                    
                        Else
                            Dim itmX As New ListViewItem
                                    itmX.Text = lbMetar

                            itmX.ForeColor = Color.Magenta

                            lbMETARSl.Items.Add(itmX)
                                    
                        End If
                         
                    Else
                                  
                        Dim itmX As New ListViewItem
                                    itmX.Text = lbMetar

                        itmX.ForeColor = Color.Cyan

                        lbMETARSl.Items.Add(itmX)
                                 
                    End If
            Next metar

                Label325.Text = "** DONE **"
                PictureBox64.Visible = False
                        
                Catch ex As Exception

                    ' A failure while building the list is only written to the console, and the
                    ' user sees just the error label.
                    Console.Write(ex.ToString)

                    Label325.Text = "** DOWNLOAD ERROR **"
                    PictureBox64.Visible = False

                End Try

            End If
            
			' This reset runs after every outcome. Clearing url means the next download needs a
			' freshly built address.
			Label313.Text = "Enter METAR station(s):"
			ProgressBar2.Visible = false
			lbMETARSl.Select()
			Button173.Text = "GET"	
			url = ""
    End Sub
	 
	#End Region
	
	#Region "Download Route"

    Private Sub Button179_Click(sender As Object, e As EventArgs) Handles Button179.Click
        
        ' The handler does nothing unless the status label text matches this string exactly.
        If Label13.Text = "FSUIPC Status: Connected !" Then
            'Get Weather METARS for aircraft position
            Dim pos As FSUIPC.FsLatLonPoint
                        
            Dim [long] As FSUIPC.FsLongitude
            [long] = New FSUIPC.FsLongitude(longitude.Value)

            Dim lat As FSUIPC.FsLatitude
            lat = New FSUIPC.FsLatitude(latitude.Value)
            
            pos = New FSUIPC.FsLatLonPoint(lat, [long])
                                
            ' The radial distance is sent as distance;longitude,latitude, with coordinates rounded
            ' to two places. For example, -122.3456 becomes -122.35. The query also limits results
            ' to the last 1.25 hours.
            url = "http://weather.aero/dataserver_current/httpparam?dataSource=metars&requestType=retrieve&format=xml&radialDistance=" & ComboBox14.SelectedItem & ";" & Math.Round(pos.Longitude.DecimalDegrees, 2) & "," & Math.Round(pos.Latitude.DecimalDegrees, 2) & "&mostRecentForEachStation=constraint&hoursBeforeNow=1.25"

            ' Reuses the GET button's handler to start the download with the url just built.
            Button173_Click(sender, New System.EventArgs())
        End If
    End Sub
#End Region
End Class
