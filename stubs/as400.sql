-- Stand-in for the AS400: its sign-on user, licence table, pending entries and the function
-- that adds them. Loaded anew by as400-start. The licence table ships empty.
SET client_min_messages = warning;
DROP DATABASE IF EXISTS as400 WITH (FORCE);
DROP ROLE IF EXISTS "BAILIFF";
CREATE ROLE "BAILIFF" LOGIN PASSWORD 'court';
CREATE DATABASE as400;
\connect as400

CREATE TABLE license (app_id varchar(64) NOT NULL, expires date NOT NULL);
CREATE TABLE pending_entries (user_id varchar(10) NOT NULL, entered_at timestamp NOT NULL DEFAULT now());

-- Adds a pending attendance entry, stamped now, for the user it is given.
CREATE FUNCTION add_pending_entries(p_user_id varchar) RETURNS void
    LANGUAGE sql SECURITY DEFINER
    AS 'INSERT INTO pending_entries (user_id) VALUES (p_user_id)';

GRANT SELECT ON license, pending_entries TO "BAILIFF";
