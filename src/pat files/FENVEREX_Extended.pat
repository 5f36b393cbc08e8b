; extended template: the default one and the extension pack
[required01]
PackageID=2001
name=Default Sample Set
Shortname=Default
supplierID=1154
supplierName=Sample Supplier
minimumVersion=1.00

[required02]
PackageID=2002
name=Extension Pack
Shortname=DefaultExt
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

[RANK_06]
rankName=Flute 4
rankNumber=7
sampleSet=2002
sampleFolder=Extension/Flute4
releaseFolder=Extension/Flute4/Release
pitch36=0
pitch96=0
volume36=0
volume96=0
isPercussive=N

[RANK_07]
rankName=Nasard 2 2/3
rankNumber=8
sampleSet=2002
sampleFolder=Extension/Nasard223
releaseFolder=Extension/Nasard223/Release
pitch36=0
pitch96=0
volume36=-4
volume96=-5
isPercussive=N

[RANK_08]
rankName=Tierce 1 3/5
rankNumber=9
sampleSet=2002
sampleFolder=Extension/Tierce135
releaseFolder=Extension/Tierce135/Release
pitch36=0
pitch96=0
volume36=-5
volume96=-6
isPercussive=N

[RANK_09]
rankName=Voix Celeste 8
rankNumber=10
sampleSet=2002
sampleFolder=Extension/VoixCeleste8
releaseFolder=Extension/VoixCeleste8/Release
pitch36=8
pitch96=8
volume36=-2
volume96=-2
isPercussive=N

[RANK_10]
rankName=Hautbois 8
rankNumber=11
sampleSet=2002
sampleFolder=Extension/Hautbois8
releaseFolder=Extension/Hautbois8/Release
pitch36=0
pitch96=0
volume36=-1
volume96=-2
isPercussive=N

[RANK_11]
rankName=Carillon
rankNumber=12
sampleSet=2002
sampleFolder=Extension/Carillon
pitch36=0
pitch96=0
volume36=-6
volume96=-6
isPercussive=Y
