CREATE TABLE score (name TEXT, score INTEGER);
