CREATE TABLE tblPart (id INTEGER, partnr TEXT);
CREATE TABLE tblGrid (id INTEGER, propertyid INTEGER, text_val TEXT);
