CREATE TABLE Admin (p_id TEXT PRIMARY KEY, pass TEXT, status TEXT, showMain TEXT, showShutdown TEXT, showwelcome TEXT, showIcon TEXT, ReStart INTEGER);
INSERT INTO Admin VALUES ('1', '', '0', '0', '1', '0', '0', 0);
CREATE TABLE SoftLog (ID INTEGER PRIMARY KEY AUTOINCREMENT, log_type INTEGER, log_time TEXT);
CREATE TABLE mytimingtask (id INTEGER PRIMARY KEY AUTOINCREMENT, timetype TEXT, dayandtime TEXT, everytime TEXT, weekselect TEXT, tasktype TEXT, mymusic TEXT, myfilePath TEXT, myweburl TEXT, mytaskshell TEXT, dsctype TEXT, mysystaskdsc TEXT, myselftaskdsc TEXT, mystatus TEXT);
CREATE TABLE systimingtask (id INTEGER PRIMARY KEY, action TEXT, timetype TEXT, tasktime TEXT, status TEXT);
