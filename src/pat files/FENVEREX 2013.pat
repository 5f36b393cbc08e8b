; default template
[required01]
PackageID=2001
name=Default Sample Set
Shortname=Default
supplierID=1154
supplierName=Sample Supplier
minimumVersion=1.00

[RANK_00]
rankName=Bourdon 16
rankNumber=1
sampleSet=2001
sampleFolder=Default/Bourdon16
releaseFolder=Default/Bourdon16/Release
pitch36=0
pitch96=0
volume36=0
volume96=0
isPercussive=N

[RANK_01]
rankName=Montre 8
rankNumber=2
sampleSet=2001
sampleFolder=Default/Montre8
releaseFolder=Default/Montre8/Release
pitch36=0
pitch96=0
volume36=0
volume96=-2
isPercussive=N

[RANK_02]
rankName=Bourdon 8
rankNumber=3
sampleSet=2001
sampleFolder=Default/Bourdon8
releaseFolder=Default/Bourdon8/Release
pitch36=0
pitch96=0
volume36=0
volume96=0
isPercussive=N

[RANK_03]
rankName=Prestant 4
rankNumber=4
sampleSet=2001
sampleFolder=Default/Prestant4
releaseFolder=Default/Prestant4/Release
pitch36=0
pitch96=0
volume36=-2
volume96=-3
isPercussive=N

[RANK_04]
rankName=Doublette 2
rankNumber=5
sampleSet=2001
sampleFolder=Default/Doublette2
releaseFolder=Default/Doublette2/Release
pitch36=0
pitch96=0
volume36=-3
volume96=-4
isPercussive=N

[RANK_05]
rankName=Trompette 8
rankNumber=6
sampleSet=2001
sampleFolder=Default/Trompette8
releaseFolder=Default/Trompette8/Release
pitch36=0
pitch96=0
volume36=0
volume96=0
isPercussive=N
