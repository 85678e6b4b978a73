-- The data file pcwb.db: the stored breaks (one row, entries "prompt|picture|seconds|HH:mm or
-- minutes" joined by "|||"), today's breaks, the queue of due breaks, and the log of breaks taken.
CREATE TABLE breaks (breaks TEXT);
CREATE TABLE todaybreaks (starttime TEXT, prompt TEXT, pic TEXT, duration INTEGER);
CREATE TABLE queue (starttime TEXT, prompt TEXT, pic TEXT, duration INTEGER);
CREATE TABLE log (sn INTEGER, starttime TEXT, endtime TEXT, prompt TEXT, shouldduration INTEGER, actualduration INTEGER);
INSERT INTO breaks VALUES ('BP_WALK.GIF|.\pics\walk.gif|30|10:30|||BP_EYE-EXERCISES.GIF|.\pics\eye-exercises.gif|120|15:30|||BP_BREAK.JPG|.\pics\break.jpg|30|36|||BP_STRETCH.GIF|.\pics\stretch.gif|60|66');
