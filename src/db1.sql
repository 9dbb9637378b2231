CREATE TABLE tbl_projects (project_id INTEGER PRIMARY KEY AUTOINCREMENT, project_name TEXT);
CREATE TABLE tbl_track (ID INTEGER PRIMARY KEY AUTOINCREMENT, project_id TEXT, TimeIn TEXT, TimeOut TEXT, projdate TEXT, jobdesc TEXT);
