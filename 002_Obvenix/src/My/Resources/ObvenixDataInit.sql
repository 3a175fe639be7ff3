-- Ajouts propres à la nouvelle cave vide (ObvenixDataInit.db), lus après ObvenixData.sql.
-- Ces tables restent vides dans ObvenixDataUpdate.db, où ImportUserDB recopie celles de
-- l'utilisateur avec leurs propres numéros.

BEGIN TRANSACTION;

-- Régions (20 caractères au plus)
INSERT INTO t_Regions (N_region, Region, N_pays) VALUES (1, 'Alsace', 1);
INSERT INTO t_Regions (N_region, Region, N_pays) VALUES (2, 'Beaujolais', 1);
INSERT INTO t_Regions (N_region, Region, N_pays) VALUES (3, 'Bordeaux', 1);
INSERT INTO t_Regions (N_region, Region, N_pays) VALUES (4, 'Bourgogne', 1);
INSERT INTO t_Regions (N_region, Region, N_pays) VALUES (5, 'Champagne', 1);
INSERT INTO t_Regions (N_region, Region, N_pays) VALUES (6, 'Corse', 1);
INSERT INTO t_Regions (N_region, Region, N_pays) VALUES (7, 'Jura', 1);
INSERT INTO t_Regions (N_region, Region, N_pays) VALUES (8, 'Languedoc-Roussillon', 1);
INSERT INTO t_Regions (N_region, Region, N_pays) VALUES (9, 'Loire', 1);
INSERT INTO t_Regions (N_region, Region, N_pays) VALUES (10, 'Provence', 1);
INSERT INTO t_Regions (N_region, Region, N_pays) VALUES (11, 'Rhône', 1);
INSERT INTO t_Regions (N_region, Region, N_pays) VALUES (12, 'Savoie', 1);
INSERT INTO t_Regions (N_region, Region, N_pays) VALUES (13, 'Sud-Ouest', 1);

-- Appellations (60 caractères au plus)
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Alsace', 1);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Alsace Grand Cru', 1);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Crémant d''Alsace', 1);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Brouilly', 2);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Fleurie', 2);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Morgon', 2);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Moulin-à-Vent', 2);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Bordeaux', 3);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Bordeaux Supérieur', 3);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Graves', 3);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Haut-Médoc', 3);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Margaux', 3);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Pauillac', 3);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Pessac-Léognan', 3);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Pomerol', 3);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Saint-Émilion', 3);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Saint-Julien', 3);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Sauternes', 3);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Bourgogne', 4);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Chablis', 4);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Gevrey-Chambertin', 4);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Mâcon-Villages', 4);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Meursault', 4);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Nuits-Saint-Georges', 4);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Pommard', 4);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Puligny-Montrachet', 4);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Champagne', 5);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Ajaccio', 6);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Patrimonio', 6);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Arbois', 7);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Château-Chalon', 7);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Corbières', 8);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Minervois', 8);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Pic Saint-Loup', 8);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Chinon', 9);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Muscadet Sèvre et Maine', 9);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Pouilly-Fumé', 9);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Sancerre', 9);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Saumur-Champigny', 9);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Vouvray', 9);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Bandol', 10);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Côtes de Provence', 10);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Châteauneuf-du-Pape', 11);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Condrieu', 11);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Côte-Rôtie', 11);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Côtes du Rhône', 11);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Crozes-Hermitage', 11);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Gigondas', 11);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Hermitage', 11);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Vin de Savoie', 12);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Cahors', 13);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Jurançon', 13);
INSERT INTO t_Appellations (Appellation, N_region) VALUES ('Madiran', 13);

-- Cépages (25 caractères au plus ; aucun écran n'en ajoute)
INSERT INTO t_Cepages (Cepage) VALUES ('Aligoté');
INSERT INTO t_Cepages (Cepage) VALUES ('Cabernet Franc');
INSERT INTO t_Cepages (Cepage) VALUES ('Cabernet Sauvignon');
INSERT INTO t_Cepages (Cepage) VALUES ('Carignan');
INSERT INTO t_Cepages (Cepage) VALUES ('Chardonnay');
INSERT INTO t_Cepages (Cepage) VALUES ('Chenin Blanc');
INSERT INTO t_Cepages (Cepage) VALUES ('Cinsault');
INSERT INTO t_Cepages (Cepage) VALUES ('Gamay');
INSERT INTO t_Cepages (Cepage) VALUES ('Gewurztraminer');
INSERT INTO t_Cepages (Cepage) VALUES ('Grenache');
INSERT INTO t_Cepages (Cepage) VALUES ('Malbec');
INSERT INTO t_Cepages (Cepage) VALUES ('Marsanne');
INSERT INTO t_Cepages (Cepage) VALUES ('Melon de Bourgogne');
INSERT INTO t_Cepages (Cepage) VALUES ('Merlot');
INSERT INTO t_Cepages (Cepage) VALUES ('Mourvèdre');
INSERT INTO t_Cepages (Cepage) VALUES ('Muscadelle');
INSERT INTO t_Cepages (Cepage) VALUES ('Muscat');
INSERT INTO t_Cepages (Cepage) VALUES ('Nebbiolo');
INSERT INTO t_Cepages (Cepage) VALUES ('Petit Manseng');
INSERT INTO t_Cepages (Cepage) VALUES ('Petit Verdot');
INSERT INTO t_Cepages (Cepage) VALUES ('Pinot Blanc');
INSERT INTO t_Cepages (Cepage) VALUES ('Pinot Gris');
INSERT INTO t_Cepages (Cepage) VALUES ('Pinot Meunier');
INSERT INTO t_Cepages (Cepage) VALUES ('Pinot Noir');
INSERT INTO t_Cepages (Cepage) VALUES ('Riesling');
INSERT INTO t_Cepages (Cepage) VALUES ('Roussanne');
INSERT INTO t_Cepages (Cepage) VALUES ('Sangiovese');
INSERT INTO t_Cepages (Cepage) VALUES ('Sauvignon Blanc');
INSERT INTO t_Cepages (Cepage) VALUES ('Savagnin');
INSERT INTO t_Cepages (Cepage) VALUES ('Sémillon');
INSERT INTO t_Cepages (Cepage) VALUES ('Syrah');
INSERT INTO t_Cepages (Cepage) VALUES ('Tannat');
INSERT INTO t_Cepages (Cepage) VALUES ('Tempranillo');
INSERT INTO t_Cepages (Cepage) VALUES ('Trousseau');
INSERT INTO t_Cepages (Cepage) VALUES ('Viognier');
INSERT INTO t_Cepages (Cepage) VALUES ('Zinfandel');

COMMIT;
