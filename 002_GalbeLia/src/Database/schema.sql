create table Study (Patient_ID text not null, Modality text, Patient_Name text, DOB text, Study_Date text, Refering_Phys text, Study_Description text, Accession_No text, Study_time text, Sex text);
create table Series (Patient_ID text not null, Modality text, Series_ID text, Series_Description text, Body_part text, Image_Number text, Total_Frames text, DCMFile text, StudyKey text not null, SeriesStorage text not null);
create table DCMFile (Patient_ID text, FPath text);
create table OutputDir (KeyName text primary key, Value text);
insert into OutputDir (KeyName, Value) values ('OutputDir', '');
