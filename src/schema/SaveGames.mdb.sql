CREATE TABLE SvGLocation (IDNUMBER INTEGER PRIMARY KEY, GameTitle TEXT, GameHashID TEXT, GameCategory TEXT, GameDirectory TEXT, GameApp TEXT, ShowOnGM BIT);
