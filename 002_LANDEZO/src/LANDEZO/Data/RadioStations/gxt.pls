numberofentries=1
numberofentries=0

File1=http://127.0.0.1:8000/
Title1=Local Test Radio
Type1=MP3
Genre1=Test
TitleFormat1=
SplitSize1=0
SplitMode1=0
Bitrate1=128
Offset1=0
Overlap1=0
Favorite1=0
Rating1=0
Blacklist1=0

