Imports NUnit.Framework

''' <summary>
''' Project1's screens on one bus: the power meter at 1 (Form1's fixed address), the HP3478A at 3,
''' the HP33120A at 5, the oscilloscope at 7 and the 7651 source at 9.
''' </summary>
<SetUpFixture>
Public Class Bus
    <OneTimeSetUp>
    Public Sub PlaceInstruments()
        Environment.SetEnvironmentVariable("GPIB_BUS", "1=PowerMeter,3=HP3478A,5=HP33120A,7=Infiniium,9=YG7651")
    End Sub
End Class
