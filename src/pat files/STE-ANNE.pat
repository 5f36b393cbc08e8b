; STE-ANNE - Ste-Anne Moseley
[required01]
PackageID=2010
name=Ste-Anne Moseley Sample Set
Shortname=SteAnne
supplierID=1160
supplierName=Ste-Anne Moseley
minimumVersion=1.00

[RANK_00]
rankName=Open Diapason 8
rankNumber=1
sampleSet=2010
sampleFolder=SteAnne/OpenDiapason8
releaseFolder=SteAnne/OpenDiapason8/Release
mediumReleaseFolder=SteAnne/OpenDiapason8/ReleaseMedium
mediumDuration=400
shortReleaseFolder=SteAnne/OpenDiapason8/ReleaseShort
shortDuration=150
pitch36=0
pitch96=0
volume36=0
volume96=0
isPercussive=N

[RANK_01]
rankName=Stopped Diapason 8
rankNumber=2
sampleSet=2010
sampleFolder=SteAnne/StoppedDiapason8
releaseFolder=SteAnne/StoppedDiapason8/Release
mediumReleaseFolder=SteAnne/StoppedDiapason8/ReleaseMedium
mediumDuration=400
shortReleaseFolder=SteAnne/StoppedDiapason8/ReleaseShort
shortDuration=150
pitch36=0
pitch96=0
volume36=0
volume96=0
isPercussive=N

[RANK_02]
rankName=Principal 4
rankNumber=3
sampleSet=2010
sampleFolder=SteAnne/Principal4
releaseFolder=SteAnne/Principal4/Release
pitch36=0
pitch96=0
volume36=0
volume96=0
isPercussive=N

[RANK_03]
rankName=Fifteenth 2
rankNumber=4
sampleSet=2010
sampleFolder=SteAnne/Fifteenth2
releaseFolder=SteAnne/Fifteenth2/Release
pitch36=0
pitch96=0
volume36=0
volume96=0
isPercussive=N

[RANK_04]
rankName=Cornopean 8
rankNumber=5
sampleSet=2010
sampleFolder=SteAnne/Cornopean8
pitch36=0
pitch96=0
volume36=0
volume96=0
isPercussive=N
